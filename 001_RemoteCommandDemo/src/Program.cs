using System;
using System.IO;

using AxScript;

// This is a demo on how to consume the Type Library interface from .NET Managed Code

namespace RemoteCommandDemo
{
    class Program
    {
        static void Main(string[] args)
        {
            RemoteCommand oCommand = new RemoteCommandClass();  // Instantiate

            // Display version info
            Console.WriteLine("Scripting Toolkit Version: " + oCommand.Version);
            Console.WriteLine("Scripting Toolkit Build  : " + oCommand.Build);
            Console.WriteLine("Scripting Toolkit Module : " + oCommand.Module);
            Console.WriteLine("Expiration date          : " + oCommand.ExpirationDate + "\r\n");

            // Instantiate and initialise
            oCommand.Clear();
            // Host and command must be non-empty; account and password may be left empty.
            oCommand.Host = Ask("Hostname of remote computer", false);
            oCommand.UserName = Ask("User account on remote computer", true);
            oCommand.Password = Ask("Password on remote computer", true);
            oCommand.Command = Ask("Enter command to execute on remote computer", false);

            // How long to wait for the complete command to execute on the remote host before timing out
            oCommand.CommandTimeout = 5000;  // in milliseconds, 5 sec in this sample

            // Where to save what we recieve back from the remote host's stdout and stderr
            oCommand.Logfile = Path.Combine(Environment.CurrentDirectory, "LogFile.Txt");

            oCommand.Run();  // Run command remotely.

            // Display what we got back
            Console.WriteLine("StdOut received: {0}", oCommand.StdOut);
            Console.WriteLine("StdErr received: {0}", oCommand.StdErr);
            // LastError is read after Run and passed back to GetErrorDescription to turn the code
            // into text.
            Console.WriteLine("Executed command, result: {0} ({1})", oCommand.LastError, oCommand.GetErrorDescription(oCommand.LastError));

            Console.WriteLine("Ready.");
            // Waits for a key so the console window stays open to read the results.
            Console.ReadKey();
        }

        static string Ask(string strTitle, bool bAllowEmpty)
        {
            // strLocal starts empty and is returned as is when empty answers are allowed and
            // nothing was typed.
            string strReturn, strLocal = "";

            Console.WriteLine(strTitle);
            do
            {
                Console.Write("  > ");
                strReturn = Console.ReadLine();
                // Any non-empty answer is kept; an empty one is re-asked when empty is not allowed.
                if(strReturn.Length > 0)
                    strLocal = strReturn;
            }while(strLocal == "" && !bAllowEmpty);  // Don't allow empty

            return strLocal;
        }
    }
}
