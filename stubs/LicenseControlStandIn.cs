// Stand-in for the licence ActiveX control (CLSID ecaa2b2f-0537-4d7a-958b-6a536be8f899, the COM
// class behind norrino._zyjb), which does not exist here; Mono's AxHost creates no ActiveX control.
// Axzyxt.Axzyjb attaches this object instead. It does the control's work for an unregistered copy:
// it records the first-run and last-run dates under HKEY_CURRENT_USER\<RegistryPath> (Mono keeps
// the registry under ~/.mono), reports UsedDays and LastRunDate from them, and computes this
// machine's SoftwareCode. It makes no key and accepts none: RegisteredUser is always false.
namespace Axzyxt {
    using System;
    using System.Globalization;
    using System.Security.Cryptography;
    using System.Text;
    using Microsoft.Win32;

    public class zyjbStandIn : norrino._zyjb {
        /// <summary>
        /// Used when RegistryPath is empty.
        /// </summary>
        public const string DefaultRegistryPath = @"Software\norrino\zyjb";

        private const string DateFormat = "yyyy-MM-dd HH:mm:ss";

        private bool recorded;

        private DateTime firstRunDate;

        private DateTime lastRunDate;

        public norrino.THastType HashAlgorithm { get; set; }

        public string LiberationKey { set { } }

        public bool LockToComputerName { get; set; } = true;

        public bool LockToHardDrive { get; set; }

        public bool LockToWindowsSerial { get; set; }

        public bool LockToRandomNumber { get; set; }

        public string RegistryPath { get; set; }

        public string SoftwareName { get; set; } = "";

        public string Salt { get; set; } = "";

        public short LiberationKeyLength { get; set; }

        /// <summary>
        /// 0 keeps the whole hash.
        /// </summary>
        public short SoftwareCodeLength { get; set; }

        public int Counter { get; }

        public object InitialDate1 { get; }

        public int UsedDays_zc { get { return 0; } }

        public bool RegisteredUser { get { return false; } }

        /// <summary>
        /// Whole days from the first run to today.
        /// </summary>
        public int UsedDays {
            get {
                this.Record();
                return (DateTime.Today - this.firstRunDate.Date).Days;
            }
        }

        /// <summary>
        /// The last-run date recorded before this run: later than Now when the clock was turned back.
        /// </summary>
        public DateTime LastRunDate {
            get {
                this.Record();
                return this.lastRunDate;
            }
        }

        /// <summary>
        /// SoftwareName and Salt with this machine's marks chosen by the Lock* flags, hashed.
        /// </summary>
        public string SoftwareCode {
            get {
                string machine = (this.LockToComputerName ? Environment.MachineName : "")
                    + (this.LockToHardDrive ? new System.IO.DriveInfo("/").TotalSize.ToString() : "")
                    + (this.LockToWindowsSerial ? System.IO.File.ReadAllText("/etc/machine-id").Trim() : "")
                    + (this.LockToRandomNumber ? this.RandomNumber() : "");
                return this.Hash(machine + this.SoftwareName + this.Salt);
            }
        }

        public string SoftwareCode_jm { get { return this.Hash(this.SoftwareCode); } }

        /// <summary>
        /// Refuses every key: the copy stays unregistered.
        /// </summary>
        public void Register(ref string LiberationKey) {
        }

        public void Transfer(ref string OtherSoftwareCode) {
        }

        public void About() {
        }

        /// <summary>
        /// Clears the recorded dates; the next use records them again.
        /// </summary>
        public void Reset() {
            using (RegistryKey key = this.OpenKey()) {
                key.DeleteValue("FirstRunDate", false);
                key.DeleteValue("LastRunDate", false);
            }
            this.recorded = false;
        }

        /// <summary>
        /// On first use: reads the recorded dates (now on the very first run) and records this run.
        /// The last-run date never moves back, so a clock turned back keeps showing.
        /// </summary>
        private void Record() {
            if (this.recorded) {
                return;
            }
            DateTime now = DateTime.Now;
            using (RegistryKey key = this.OpenKey()) {
                this.firstRunDate = ReadDate(key, "FirstRunDate", now);
                this.lastRunDate = ReadDate(key, "LastRunDate", now);
                key.SetValue("FirstRunDate", this.firstRunDate.ToString(DateFormat, CultureInfo.InvariantCulture));
                key.SetValue("LastRunDate", (now > this.lastRunDate ? now : this.lastRunDate).ToString(DateFormat, CultureInfo.InvariantCulture));
            }
            this.recorded = true;
        }

        private static DateTime ReadDate(RegistryKey key, string name, DateTime missing) {
            object value = key.GetValue(name);
            return value == null ? missing : DateTime.Parse((string)value, CultureInfo.InvariantCulture);
        }

        private string RandomNumber() {
            using (RegistryKey key = this.OpenKey()) {
                object value = key.GetValue("RandomNumber") ?? new Random().Next().ToString();
                key.SetValue("RandomNumber", value);
                return (string)value;
            }
        }

        private RegistryKey OpenKey() {
            return Registry.CurrentUser.CreateSubKey(string.IsNullOrEmpty(this.RegistryPath) ? DefaultRegistryPath : this.RegistryPath);
        }

        private string Hash(string text) {
            using (System.Security.Cryptography.HashAlgorithm algorithm = this.HashAlgorithm <= norrino.THastType.htSHA1AA2 ? (System.Security.Cryptography.HashAlgorithm)SHA1.Create() : MD5.Create()) {
                string hex = BitConverter.ToString(algorithm.ComputeHash(Encoding.UTF8.GetBytes(text))).Replace("-", "");
                return this.SoftwareCodeLength > 0 && this.SoftwareCodeLength < hex.Length ? hex.Substring(0, this.SoftwareCodeLength) : hex;
            }
        }
    }
}
