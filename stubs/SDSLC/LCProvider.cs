// Stand-in for the vendor's licence control library SDSLC (LCProvider, SDSLCA, sdsIntArray, TypSdsApplication),
// which can't be had. It stands in for a licence server that ALWAYS refuses: no verdict is ever valid, it
// contacts nothing and makes no key. Only the members that convert or store the customer's own data
// (CustomerToValue, ReadCustomer, ReadCustomerValue, VersionToInt, SaveIdentityFile) do their work for real.
// Written from the callers in MyStartOperations/modActivation.vb and dlgSDSREG*.vb.
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Text;

namespace SDSLC
{
    /// <summary>Kind of program a customer registers for (the callers pass an index, 0 so far).</summary>
    public enum TypSdsApplication
    {
        Standard = 0,
        Professional = 1,
        Enterprise = 2
    }

    /// <summary>A version number as integers, handed to the compare.</summary>
    public class sdsIntArray
    {
        public int[] Value { get; set; }
    }

    /// <summary>The customer's registration data.</summary>
    public class SDSLCA
    {
        public long CustomerID { get; set; }
        public string CustomerFirstName { get; set; } = "";
        public string CustomerName { get; set; } = "";
        public string CustomerPWD { get; set; } = "";
        public bool KeyCompany { get; set; }
        public string Street { get; set; } = "";
        public string PLZ { get; set; } = "";
        public string Town { get; set; } = "";
        public string Phone { get; set; } = "";
        public string Mail { get; set; } = "";
        public DateTime RegDate { get; set; }
        public TypSdsApplication ProgramType { get; set; }

        /// <summary>The customer's data as one line (without the password).</summary>
        public string ToCustomerString
        {
            get
            {
                return string.Join(";", new[] {
                    CustomerID.ToString(CultureInfo.InvariantCulture), KeyCompany ? "1" : "0",
                    CustomerFirstName, CustomerName, Street, PLZ, Town, Phone, Mail,
                    RegDate.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture), ((int)ProgramType).ToString(CultureInfo.InvariantCulture) });
            }
        }
    }

    public class LCProvider
    {
        private const string NotAvailable = "Der Lizenzserver ist nicht erreichbar: die Programmaktivierung steht in dieser Umgebung nicht zur Verfügung.";

        /// <summary>A verdict of the licence server. The stand-in never gives a valid one.</summary>
        public class sdsLcResponseArgs
        {
            internal sdsLcResponseArgs(string failMessage) { FailMessage = failMessage; }
            public bool IsValid { get; private set; }
            public bool UnLimited { get; private set; }
            public int RunDays { get; private set; }
            public DateTime EndDate { get; private set; }
            public string FailMessage { get; private set; }
            /// <summary>Licensed features (one flag a module): none.</summary>
            public bool[] Details { get; private set; } = new bool[0];
            public byte[] cryptLcValueItem { get; private set; }
            public byte[] ValueObject { get; private set; }
        }

        /// <summary>The customer's data as read back from its stored form.</summary>
        public class sdsReadCustomerArgs
        {
            public string FirstName { get; set; } = "";
            public string SecondName { get; set; } = "";
            public bool keyCompany { get; set; }
            public string Street { get; set; } = "";
            public string PLZ { get; set; } = "";
            public string Town { get; set; } = "";
            public string Phone { get; set; } = "";
            public string Mail { get; set; } = "";
        }

        private static sdsLcResponseArgs Refuse() { return new sdsLcResponseArgs(NotAvailable); }

        // ---- server calls: always refused, nothing is contacted ----

        public static sdsLcResponseArgs SendCustomerReg(SDSLCA customer) { return Refuse(); }

        public static sdsLcResponseArgs SendCustomerChanges(SDSLCA customer) { return Refuse(); }

        /// <summary>Authorisation of a customer change: 0 (refused).</summary>
        public static long CanChangeCustomer(SDSLCA customer) { return 0; }

        public static sdsLcResponseArgs GetLcResponse(int[] version, object customer, string password) { return Refuse(); }

        public static sdsLcResponseArgs CheckLcResponseFromFile(int[] version, string fileName) { return Refuse(); }

        /// <summary>Compares stored licence data with the program version: never valid.</summary>
        public static sdsLcResponseArgs GetCompareResult(byte[] lcData, sdsIntArray version) { return Refuse(); }

        // ---- conversion and storage of the customer's data: real ----

        /// <summary>Version text ("1.2.3.4") as integers.</summary>
        public static int[] VersionToInt(string version)
        {
            if (string.IsNullOrEmpty(version)) return new int[0];
            var parts = version.Split('.');
            var result = new int[parts.Length];
            for (int i = 0; i < parts.Length; i++)
            {
                int n;
                int.TryParse(parts[i].Trim(), NumberStyles.Integer, CultureInfo.InvariantCulture, out n);
                result[i] = n;
            }
            return result;
        }

        /// <summary>The customer's data in its stored form (UTF-8 lines "name=value").</summary>
        public static byte[] CustomerToValue(SDSLCA customer)
        {
            if (customer == null) return null;
            var sb = new StringBuilder();
            Add(sb, "CustomerID", customer.CustomerID.ToString(CultureInfo.InvariantCulture));
            Add(sb, "KeyCompany", customer.KeyCompany ? "1" : "0");
            Add(sb, "CustomerFirstName", customer.CustomerFirstName);
            Add(sb, "CustomerName", customer.CustomerName);
            Add(sb, "Street", customer.Street);
            Add(sb, "PLZ", customer.PLZ);
            Add(sb, "Town", customer.Town);
            Add(sb, "Phone", customer.Phone);
            Add(sb, "Mail", customer.Mail);
            Add(sb, "CustomerPWD", customer.CustomerPWD);
            Add(sb, "RegDate", customer.RegDate.ToString("yyyy-MM-dd", CultureInfo.InvariantCulture));
            Add(sb, "ProgramType", ((int)customer.ProgramType).ToString(CultureInfo.InvariantCulture));
            return Encoding.UTF8.GetBytes(sb.ToString());
        }

        /// <summary>The stored customer data back as SDSLCA.</summary>
        public static SDSLCA ReadCustomerValue(byte[] value)
        {
            var d = Parse(value);
            var c = new SDSLCA();
            long id; long.TryParse(Get(d, "CustomerID"), NumberStyles.Integer, CultureInfo.InvariantCulture, out id);
            c.CustomerID = id;
            c.KeyCompany = Get(d, "KeyCompany") == "1";
            c.CustomerFirstName = Get(d, "CustomerFirstName");
            c.CustomerName = Get(d, "CustomerName");
            c.Street = Get(d, "Street");
            c.PLZ = Get(d, "PLZ");
            c.Town = Get(d, "Town");
            c.Phone = Get(d, "Phone");
            c.Mail = Get(d, "Mail");
            c.CustomerPWD = Get(d, "CustomerPWD");
            DateTime reg;
            if (DateTime.TryParseExact(Get(d, "RegDate"), "yyyy-MM-dd", CultureInfo.InvariantCulture, DateTimeStyles.None, out reg)) c.RegDate = reg;
            int pt; int.TryParse(Get(d, "ProgramType"), NumberStyles.Integer, CultureInfo.InvariantCulture, out pt);
            c.ProgramType = (TypSdsApplication)pt;
            return c;
        }

        /// <summary>The stored customer data for the registration dialog.</summary>
        public static sdsReadCustomerArgs ReadCustomer(byte[] value)
        {
            var c = ReadCustomerValue(value);
            return new sdsReadCustomerArgs
            {
                FirstName = c.CustomerFirstName,
                SecondName = c.CustomerName,
                keyCompany = c.KeyCompany,
                Street = c.Street,
                PLZ = c.PLZ,
                Town = c.Town,
                Phone = c.Phone,
                Mail = c.Mail
            };
        }

        /// <summary>
        /// Writes the activation (identity) file that the user hands to the vendor, under the name given,
        /// holding this workstation's names and the date. It holds no key.
        /// </summary>
        public static bool SaveIdentityFile(string fileName)
        {
            if (string.IsNullOrEmpty(fileName)) return false;
            string path = fileName.Replace('\\', Path.DirectorySeparatorChar);
            var sb = new StringBuilder();
            Add(sb, "Machine", Environment.MachineName);
            Add(sb, "User", Environment.UserName);
            Add(sb, "OS", Environment.OSVersion.ToString());
            Add(sb, "Created", DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss", CultureInfo.InvariantCulture));
            File.WriteAllText(path, sb.ToString(), Encoding.UTF8);
            return true;
        }

        private static void Add(StringBuilder sb, string name, string value)
        {
            sb.Append(name).Append('=').Append(Escape(value ?? "")).Append('\n');
        }

        private static string Escape(string s) { return s.Replace("\\", "\\\\").Replace("\n", "\\n").Replace("\r", "\\r"); }

        private static string Unescape(string s)
        {
            var sb = new StringBuilder();
            for (int i = 0; i < s.Length; i++)
            {
                if (s[i] == '\\' && i + 1 < s.Length)
                {
                    char n = s[++i];
                    sb.Append(n == 'n' ? '\n' : n == 'r' ? '\r' : n);
                }
                else sb.Append(s[i]);
            }
            return sb.ToString();
        }

        private static Dictionary<string, string> Parse(byte[] value)
        {
            var d = new Dictionary<string, string>(StringComparer.Ordinal);
            if (value == null) return d;
            foreach (var line in Encoding.UTF8.GetString(value).Split('\n'))
            {
                int eq = line.IndexOf('=');
                if (eq > 0) d[line.Substring(0, eq)] = Unescape(line.Substring(eq + 1));
            }
            return d;
        }

        private static string Get(Dictionary<string, string> d, string name)
        {
            string v;
            return d.TryGetValue(name, out v) ? v : "";
        }
    }
}
