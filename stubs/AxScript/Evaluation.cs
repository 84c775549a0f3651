// Stand-in for the licence part of the AxScript component: version members and a 30-day
// evaluation counted from the stand-in install's date (stubs/setup.sh writes it once).
// Activate stands in for the licence server and refuses every key.
using System;
using System.Globalization;
using Microsoft.Win32;

namespace AxScript
{
    public abstract class Evaluation
    {
        const int EvaluationDays = 30;
        const string DateFormat = "yyyy-MM-dd";

        public string Version { get { return "1.0"; } }
        public string Build { get { return "1.0.0 (stand-in)"; } }
        public abstract string Module { get; }

        // Empty when no stand-in install date is found, which counts as expired.
        public string ExpirationDate
        {
            get
            {
                DateTime? end = EvaluationEnd();
                return end.HasValue ? end.Value.ToString(DateFormat, CultureInfo.InvariantCulture) : "";
            }
        }

        // No key is ever accepted: nothing changes.
        public void Activate(string key, int flags)
        {
        }

        protected bool Expired
        {
            get
            {
                DateTime? end = EvaluationEnd();
                return !end.HasValue || DateTime.Today > end.Value;
            }
        }

        static DateTime? EvaluationEnd()
        {
            using (RegistryKey key = Registry.LocalMachine.OpenSubKey(@"Software\BradeNor\Scripting Toolkit", false))
            {
                DateTime installed;
                if (key == null || !DateTime.TryParseExact(key.GetValue("InstallDate") as string, DateFormat,
                        CultureInfo.InvariantCulture, DateTimeStyles.None, out installed))
                    return null;
                return installed.AddDays(EvaluationDays);
            }
        }
    }
}
