using System;
using System.Diagnostics;
using System.IO;
using Xunit;

namespace CSharp.Tests
{
    // Runs the console programs as they are started: with mono, answers typed on standard input.
    public class ConsoleProgramTests
    {
        static string Run(string program, string input)
        {
            var start = new ProcessStartInfo("mono", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, program))
            {
                UseShellExecute = false,
                RedirectStandardInput = true,
                RedirectStandardOutput = true,
                WorkingDirectory = Path.GetTempPath()
            };
            start.EnvironmentVariables["MONO_IOMAP"] = "all";
            using (Process process = Process.Start(start))
            {
                process.StandardInput.Write(input);
                process.StandardInput.Close();
                string output = process.StandardOutput.ReadToEnd();
                Assert.True(process.WaitForExit(30000));
                return output.Replace("\r\n", "\n");
            }
        }

        [Fact]
        public void RemoteCommandDemo_RunsTheTypedCommand()
        {
            // Account and password may stay empty.
            string output = Run("RemoteCommandDemo.exe", "127.0.0.1\n\n\necho hello; echo oops 1>&2\n\n");

            Assert.Contains("Scripting Toolkit Build  : ", output);
            Assert.Contains("StdOut received: hello\n", output);
            Assert.Contains("StdErr received: oops\n", output);
            Assert.Contains("Executed command, result: 0 (Success)", output);
        }

        [Fact]
        public void RemoteCommandDemo_AsksAgainForAnEmptyHostOrCommand()
        {
            string output = Run("RemoteCommandDemo.exe", "\n192.0.2.1\nuser\nsecret\n\nhostname\n\n");

            Assert.Contains("Hostname of remote computer\n  >   > User account", output);
            Assert.Contains("Enter command to execute on remote computer\n  >   > StdOut", output);
            Assert.Contains("Executed command, result: 3 (Host not reachable)", output);
        }

        [Fact]
        public void Scripting_PrintsTheSampleDateString()
        {
            string output = Run("Scripting.exe", "");

            Assert.Contains("Completion Code              : 0\n", output);
            Assert.Contains("Return String                : New Datum: " + DateTime.Today.AddDays(10).ToString("yyyy-MM-dd"), output);
        }
    }
}
