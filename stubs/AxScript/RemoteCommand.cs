// Stand-in for the RemoteCommand part of the AxScript component. Commanding other computers is
// not rebuilt: the command runs with /bin/sh on this machine, which stands in for the remote host.
// Any host that is not this machine is answered as not reachable at once, and nothing is sent.
using System;
using System.Diagnostics;
using System.IO;
using System.Net;
using System.Runtime.InteropServices;
using System.Text;
using System.Threading.Tasks;

namespace AxScript
{
    [CoClass(typeof(RemoteCommandClass))]
    public interface RemoteCommand
    {
        string Version { get; }
        string Build { get; }
        string Module { get; }
        string ExpirationDate { get; }
        string Host { get; set; }
        string UserName { get; set; }
        string Password { get; set; }
        string Command { get; set; }
        int CommandTimeout { get; set; }
        string Logfile { get; set; }
        string StdOut { get; }
        string StdErr { get; }
        int LastError { get; }
        void Clear();
        void Run();
        string GetErrorDescription(int code);
    }

    public class RemoteCommandClass : Evaluation, RemoteCommand
    {
        const int Success = 0, NoHost = 1, NoCommand = 2, HostNotReachable = 3, TimedOut = 4,
            CommandFailed = 5, EvaluationExpired = 6;
        static readonly string[] Descriptions =
        {
            "Success", "No host specified", "No command specified", "Host not reachable",
            "Timed out", "Command ended with a non-zero exit status", "Evaluation period expired"
        };

        public RemoteCommandClass()
        {
            Clear();
        }

        public override string Module { get { return "AxScript stand-in: RemoteCommand on this machine"; } }
        public string Host { get; set; }
        public string UserName { get; set; }
        public string Password { get; set; }
        public string Command { get; set; }
        public int CommandTimeout { get; set; }
        public string Logfile { get; set; }
        public string StdOut { get; private set; }
        public string StdErr { get; private set; }
        public int LastError { get; private set; }

        public void Clear()
        {
            Host = UserName = Password = Command = Logfile = StdOut = StdErr = "";
            CommandTimeout = 10000;
            LastError = Success;
        }

        // UserName and Password are taken as given: the command runs as the current account.
        public void Run()
        {
            StdOut = StdErr = "";
            LastError = Expired ? EvaluationExpired : Host == "" ? NoHost : Command == "" ? NoCommand
                : !IsThisMachine(Host) ? HostNotReachable : Execute();
            if (Logfile != "")
                File.WriteAllText(Logfile, "StdOut:" + Environment.NewLine + StdOut + "StdErr:" + Environment.NewLine + StdErr);
        }

        public string GetErrorDescription(int code)
        {
            return code >= 0 && code < Descriptions.Length ? Descriptions[code] : "Unknown error";
        }

        static bool IsThisMachine(string host)
        {
            IPAddress address;
            return host.Equals("localhost", StringComparison.OrdinalIgnoreCase)
                || host.Equals(Environment.MachineName, StringComparison.OrdinalIgnoreCase)
                || (IPAddress.TryParse(host, out address) && IPAddress.IsLoopback(address));
        }

        // The command goes to the shell on its standard input, so it needs no quoting.
        int Execute()
        {
            var start = new ProcessStartInfo("/bin/sh")
            {
                UseShellExecute = false,
                RedirectStandardInput = true,
                RedirectStandardOutput = true,
                RedirectStandardError = true
            };
            using (Process process = Process.Start(start))
            {
                Task<string> output = process.StandardOutput.ReadToEndAsync();
                Task<string> error = process.StandardError.ReadToEndAsync();
                byte[] command = Encoding.UTF8.GetBytes(Command + "\n");
                process.StandardInput.BaseStream.Write(command, 0, command.Length);
                process.StandardInput.Close();
                if (!process.WaitForExit(CommandTimeout))
                {
                    process.Kill();
                    return TimedOut;
                }
                StdOut = output.Result;
                StdErr = error.Result;
                return process.ExitCode == 0 ? Success : CommandFailed;
            }
        }
    }
}
