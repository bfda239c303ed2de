// Stand-in for LogicNP CryptoLicensing's CryptoLicense. It ALWAYS refuses: no stored code ever loads
// as a valid licence, the evaluation dialog answers "may not go on", no feature is present.
using System;
using System.Security.Cryptography;
using System.Text;
using Microsoft.Win32;

namespace LogicNP.CryptoLicensing
{
    public enum LicenseStorageMode { ToRegistry }

    [Flags]
    public enum LicenseFeatures { Feature4 = 8, Feature5 = 16 }

    public enum EvaluationDialogPane { Purchase }

    public class CryptoLicense : IDisposable
    {
        const string ValueName = "LicenseCode";

        public LicenseStorageMode StorageMode { get; set; }
        public string RegistryStoragePath { get; set; }
        public string LicenseCode { get; set; }
        public string ValidationKey { get; set; }
        public string LicenseServiceURL { get; set; }

        // A refused licence holds nothing.
        public string UserData => "";
        public bool IsEvaluationLicense => false;
        public int CurrentUsageDays => 0;
        public bool HasMaxUsageDays => false;
        public int MaxUsageDays => 0;
        public int RemainingUsageDays => 0;
        public bool HasDateExpires => false;
        public DateTime DateExpires => DateTime.MinValue;

        // Reads the stored code; no code is ever valid, so the answer is always false.
        public bool Load()
        {
            using (var key = OpenKey(false))
                LicenseCode = key?.GetValue(ValueName) as string;
            return false;
        }

        public void Save()
        {
            using (var key = OpenKey(true)) key.SetValue(ValueName, LicenseCode ?? "");
        }

        public void Remove()
        {
            using (var key = OpenKey(false, true)) key?.DeleteValue(ValueName, false);
        }

        public bool IsFeaturePresent(LicenseFeatures feature, bool checkAll) => false;

        // Shows nothing; the user may not go on.
        public bool ShowEvaluationInfoDialog(string productName, string purchaseUrl) => false;
        public bool ShowEvaluationInfoDialog(string productName, string purchaseUrl, EvaluationDialogPane pane) => false;

        // A short hash of this machine's name, OS and processor facts.
        public string GetLocalMachineCodeAsString()
        {
            string facts = Environment.MachineName + "|" + Environment.OSVersion + "|" +
                Environment.ProcessorCount + "|" + Environment.Is64BitOperatingSystem;
            using (var sha = SHA256.Create())
            {
                var hash = sha.ComputeHash(Encoding.UTF8.GetBytes(facts));
                return BitConverter.ToString(hash, 0, 8);
            }
        }

        public void Dispose() { }

        RegistryKey OpenKey(bool create, bool writable = false)
        {
            const string hkcu = "HKCU\\";
            if (RegistryStoragePath == null || !RegistryStoragePath.StartsWith(hkcu, StringComparison.OrdinalIgnoreCase))
                throw new ArgumentException("RegistryStoragePath must start with HKCU\\");
            string sub = RegistryStoragePath.Substring(hkcu.Length);
            return create ? Registry.CurrentUser.CreateSubKey(sub) : Registry.CurrentUser.OpenSubKey(sub, writable);
        }
    }
}
