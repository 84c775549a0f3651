/*
 * Prints the scripting component's version details, then builds the path to a sample VBScript file
 * from an install folder read from the registry. It names one function in that script and two
 * parameters, all set before Run is called, and runs it. Afterwards it prints either the
 * function's return values or the error details, depending on the result code.
 */
using System;
using Microsoft.Win32;
using AxScript;

namespace Scripting
{
    class Program
    {
        static void Main(string[] args)
        {
            AxScript.VBScript oScript = new AxScript.VBScriptClass();
            Console.WriteLine("Scripting Toolkit Version: " + oScript.Version);
            Console.WriteLine("Scripting Toolkit Build  : " + oScript.Build);
            Console.WriteLine("Scripting Toolkit Module : " + oScript.Module);
            Console.WriteLine("Expiration date          : " + oScript.ExpirationDate + "\r\n");

            // The key is opened read-only; when it is missing, OpenSubKey returns null and the
            // next line throws NullReferenceException.
            RegistryKey thisKey = Registry.LocalMachine.OpenSubKey("Software\\BradeNor\\Scripting Toolkit", false);
            oScript.ScriptFile = thisKey.GetValue("InstallRoot").ToString();
            oScript.ScriptFile += @"\Samples\Scripts\Date.vbs";
            thisKey.Close();

            oScript.Function = "GetDateString";
            // Parameter1 carries embedded double quotes around its text, unlike the bare 10 in
            // Parameter2.
            oScript.Parameter1 = "\"New Datum: \"";
            oScript.Parameter2 = "10";

            // run
            VBScriptResult oResult = oScript.Run();

            Console.WriteLine("{0}", oScript.ScriptFile);
            Console.WriteLine("Completion Code              : {0}", oResult.RunResultCode);
            Console.WriteLine("Completion Description       : {0}", oResult.RunResultDescription);
            // A RunResultCode of zero selects the return-value branch; any other value prints the
            // error fields instead.
            if (oResult.RunResultCode == 0)
            {
                Console.WriteLine("Return String                : {0}", oResult.FunctionReturnString);
                Console.WriteLine("Return Number                : {0}", oResult.FunctionReturnNumber);
            }
            else
            {
                Console.WriteLine("Error Source                 : {0}", oResult.ErrorSource);
                Console.WriteLine("Error Description            : {0}", oResult.ErrorDescription);
                Console.WriteLine("Error Line                   : {0}", oResult.ErrorLineNum);
                Console.WriteLine("Error Char                   : {0}", oResult.ErrorCharPos);
                // The {0,8:X} format right-aligns the code as uppercase hex in eight columns, so
                // 255 prints as six spaces followed by FF.
                Console.WriteLine("Error Code                   : {0,8:X}", oResult.ErrorCode);
            }
        }
    }
}
