using System;
using Microsoft.Win32;
using AxScript;

namespace Scripting
{
    class Program
    {
        static void Main(string[] args)
        {
            // The component is created through its class and used through the VBScript interface.
            AxScript.VBScript X = new AxScript.VBScriptClass();
            Console.WriteLine("Scripting Toolkit Version: " + X.Version);
            Console.WriteLine("Scripting Toolkit Build  : " + X.Build);
            Console.WriteLine("Scripting Toolkit Module : " + X.Module);
            Console.WriteLine("Expiration date          : " + X.ExpirationDate + "\r\n");

            RegistryKey thisKey = Registry.LocalMachine.OpenSubKey("Software\\BradeNor\\Scripting Toolkit", false);
            X.ScriptFile = thisKey.GetValue("InstallRoot").ToString();
            // The sample script path is relative to the install root read from the registry.
            X.ScriptFile += @"\Samples\Scripts\Date.vbs";
            thisKey.Close();

            X.Function = "GetDateString";
            // The embedded quotes make the script see a string literal, while the unquoted "10"
            // below is passed as a number.
            X.Parameter1 = "\"New Datum: \"";
            X.Parameter2 = "10";

            // run
            VBScriptResult XReturn = X.Run() as VBScriptResult;

            Console.WriteLine("{0}", X.ScriptFile);
            Console.WriteLine("Completion Code              : {0}", XReturn.RunResultCode);
            Console.WriteLine("Completion Description       : {0}", XReturn.RunResultDescription);
            // A completion code of 0 means the run succeeded, and only then are the function's
            // return values printed. Any other code prints the error details instead.
            if (XReturn.RunResultCode == 0)
            {
                Console.WriteLine("Return String                : {0}", XReturn.FunctionReturnString);
                Console.WriteLine("Return Number                : {0}", XReturn.FunctionReturnNumber);
            }
            else
            {
                Console.WriteLine("Error Source                 : {0}", XReturn.ErrorSource);
                Console.WriteLine("Error Description            : {0}", XReturn.ErrorDescription);
                Console.WriteLine("Error Line                   : {0}", XReturn.ErrorLineNum);
                Console.WriteLine("Error Char                   : {0}", XReturn.ErrorCharPos);
                // Prints the code as uppercase hex, right-aligned in 8 characters, e.g. 0x800A000D
                // shows as 800A000D.
                Console.WriteLine("Error Code                   : {0,8:X}", XReturn.ErrorCode);
            }
        }
    }
}
