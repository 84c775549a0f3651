// Stand-in for the VBScript part of the AxScript component. The script file and a call of the
// chosen function are run by a real VBScript engine, wine's cscript, on this machine.
using System;
using System.Diagnostics;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Runtime.InteropServices;
using System.Text;
using System.Text.RegularExpressions;
using System.Threading.Tasks;

namespace AxScript
{
    [CoClass(typeof(VBScriptClass))]
    public interface VBScript
    {
        string Version { get; }
        string Build { get; }
        string Module { get; }
        string ExpirationDate { get; }
        string ScriptFile { get; set; }
        string Function { get; set; }
        string Parameter1 { get; set; }
        string Parameter2 { get; set; }
        string Parameter3 { get; set; }
        string Parameter4 { get; set; }
        string Parameter5 { get; set; }
        string Parameter6 { get; set; }
        string Parameter7 { get; set; }
        string Parameter8 { get; set; }
        int Timeout { get; set; }
        string Logfile { get; set; }
        void Activate(string key, int flags);
        void Clear();
        string GetFirstFunction();
        string GetNextFunction();
        VBScriptResult Run();
    }

    public class VBScriptResult
    {
        public int RunResultCode { get; internal set; }
        public string RunResultDescription { get; internal set; } = "";
        public string FunctionReturnString { get; internal set; } = "";
        public double FunctionReturnNumber { get; internal set; }
        public string FunctionReturnInfo { get; internal set; } = "";
        public string ErrorSource { get; internal set; } = "";
        public string ErrorDescription { get; internal set; } = "";
        public int ErrorCode { get; internal set; }
        // The engine does not tell where an error stands, so these stay 0.
        public int ErrorLineNum { get; internal set; }
        public int ErrorCharPos { get; internal set; }
    }

    public class VBScriptClass : Evaluation, VBScript
    {
        const int Success = 0, ScriptFileNotFound = 1, NoFunction = 2, ScriptError = 3, TimedOut = 4,
            EvaluationExpired = 5;
        static readonly string[] Descriptions =
        {
            "Success", "Script file not found", "No function specified", "Script error", "Timed out",
            "Evaluation period expired"
        };
        const string Marker = "<AxScript>";
        static readonly Regex FunctionDeclaration = new Regex(
            @"^\s*(?:(?:Public|Private)\s+)?Function\s+(\w+)", RegexOptions.IgnoreCase | RegexOptions.Multiline);

        string[] functions = new string[0];
        int nextFunction;

        public VBScriptClass()
        {
            Clear();
        }

        public override string Module { get { return "AxScript stand-in: VBScript through wine's cscript"; } }
        public string ScriptFile { get; set; }
        public string Function { get; set; }
        public string Parameter1 { get; set; }
        public string Parameter2 { get; set; }
        public string Parameter3 { get; set; }
        public string Parameter4 { get; set; }
        public string Parameter5 { get; set; }
        public string Parameter6 { get; set; }
        public string Parameter7 { get; set; }
        public string Parameter8 { get; set; }
        public int Timeout { get; set; }
        public string Logfile { get; set; }

        public void Clear()
        {
            ScriptFile = Function = Logfile = "";
            Parameter1 = Parameter2 = Parameter3 = Parameter4 = Parameter5 = Parameter6 = Parameter7 = Parameter8 = "";
            Timeout = 10000;
        }

        // The functions declared in ScriptFile in file order, then "".
        public string GetFirstFunction()
        {
            functions = File.Exists(ScriptFile)
                ? FunctionDeclaration.Matches(File.ReadAllText(ScriptFile)).Cast<Match>().Select(m => m.Groups[1].Value).ToArray()
                : new string[0];
            nextFunction = 0;
            return GetNextFunction();
        }

        public string GetNextFunction()
        {
            return nextFunction < functions.Length ? functions[nextFunction++] : "";
        }

        public VBScriptResult Run()
        {
            VBScriptResult result = Expired ? Result(EvaluationExpired) : !File.Exists(ScriptFile) ? Result(ScriptFileNotFound)
                : Function == "" ? Result(NoFunction) : Execute();
            if (Logfile != "")
                File.AppendAllText(Logfile, string.Format("{0:yyyy-MM-dd HH:mm:ss} {1} {2}: {3} ({4}){5}", DateTime.Now,
                    ScriptFile, Function, result.RunResultCode, result.RunResultDescription, Environment.NewLine));
            return result;
        }

        static VBScriptResult Result(int code)
        {
            return new VBScriptResult { RunResultCode = code, RunResultDescription = Descriptions[code] };
        }

        // Each parameter is a VBScript expression. The call and lines that report its outcome after
        // a marker are appended to the script, since wine's cscript reports nothing of an error.
        VBScriptResult Execute()
        {
            string arguments = string.Join(", ", new[] { Parameter1, Parameter2, Parameter3, Parameter4,
                Parameter5, Parameter6, Parameter7, Parameter8 }.Where(p => p != ""));
            string call = "\r\nOn Error Resume Next\r\nDim AxScriptReturn\r\n"
                + "AxScriptReturn = " + Function + "(" + arguments + ")\r\n"
                + "WScript.Echo \"" + Marker + "\"\r\nWScript.Echo Err.Number\r\nWScript.Echo Err.Source\r\n"
                + "WScript.Echo Err.Description\r\nWScript.Echo TypeName(AxScriptReturn)\r\n"
                + "If IsNumeric(AxScriptReturn) Then WScript.Echo CDbl(AxScriptReturn) Else WScript.Echo 0\r\n"
                + "WScript.Echo CStr(AxScriptReturn)\r\n";
            string script = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N") + ".vbs");
            File.WriteAllBytes(script, File.ReadAllBytes(ScriptFile).Concat(Encoding.ASCII.GetBytes(call)).ToArray());
            try
            {
                var start = new ProcessStartInfo("wine", "cscript //nologo \"Z:" + script.Replace('/', '\\') + "\"")
                {
                    UseShellExecute = false,
                    RedirectStandardOutput = true
                };
                start.EnvironmentVariables["WINEDEBUG"] = "-all";
                start.EnvironmentVariables["WINEDLLOVERRIDES"] = "mscoree,mshtml=";
                using (Process process = Process.Start(start))
                {
                    Task<string> output = process.StandardOutput.ReadToEndAsync();
                    if (!process.WaitForExit(Timeout))
                    {
                        process.Kill();
                        return Result(TimedOut);
                    }
                    return Outcome(output.Result);
                }
            }
            finally
            {
                File.Delete(script);
            }
        }

        // After the marker: Err.Number, Err.Source, Err.Description, the type name, the number and
        // the return string, one a line; the return string may run over several lines.
        static VBScriptResult Outcome(string output)
        {
            int marker = output.LastIndexOf(Marker + "\r\n", StringComparison.Ordinal);
            if (marker < 0)
            {
                VBScriptResult failed = Result(ScriptError);
                failed.ErrorDescription = "The script did not compile, or failed outside the function";
                return failed;
            }
            string[] lines = output.Substring(marker + Marker.Length + 2).Split(new[] { "\r\n" }, 6, StringSplitOptions.None);
            int errorCode = int.Parse(lines[0], CultureInfo.InvariantCulture);
            if (errorCode != 0)
            {
                VBScriptResult failed = Result(ScriptError);
                failed.ErrorCode = errorCode;
                failed.ErrorSource = lines[1];
                failed.ErrorDescription = lines[2];
                return failed;
            }
            VBScriptResult result = Result(Success);
            double number;
            result.FunctionReturnInfo = lines[3];
            result.FunctionReturnNumber = double.TryParse(lines[4], NumberStyles.Float, CultureInfo.InvariantCulture, out number) ? number : 0;
            result.FunctionReturnString = lines.Length > 5 ? lines[5].TrimEnd('\r', '\n') : "";
            return result;
        }
    }
}
