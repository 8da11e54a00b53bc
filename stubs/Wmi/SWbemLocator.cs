// Stand-in for the WMI host that CreateObject("WbemScripting.SWbemLocator") reaches on Windows;
// this machine has none. It answers the two queries the registration screen makes,
// Win32_Processor and Win32_BaseBoard, from this machine's /proc/cpuinfo and /sys/class/dmi/id
// (a value is empty where its file is missing), with property sets that implement the
// WbemScripting interfaces.
using System;
using System.Collections;
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Runtime.InteropServices;
using WbemScripting;

namespace WbemScripting.Locator
{
    [ProgId("WbemScripting.SWbemLocator"), ComVisible(true)]
    public class SWbemLocator
    {
        /// <summary>
        /// Ignores both arguments and cannot fail, while the real locator connects to the named
        /// server and namespace and reports an error where it cannot.
        /// </summary>
        public Services ConnectServer(string strServer = ".", string strNamespace = "root\\cimv2")
        {
            return new Services();
        }
    }

    public class Services
    {
        internal static string CpuRoot = "/proc/cpuinfo";
        internal static string DmiRoot = "/sys/class/dmi/id";

        public IEnumerable<WbemObject> ExecQuery(string strQuery)
        {
            // Takes the word after FROM as the class and ignores the selected properties and any
            // WHERE clause, which real WMI evaluates.
            var from = strQuery.Split(' ').SkipWhile(w => !w.Equals("FROM", StringComparison.OrdinalIgnoreCase)).Skip(1).FirstOrDefault() ?? "";
            if (from.Equals("Win32_Processor", StringComparison.OrdinalIgnoreCase))
                return new[] { Processor() };
            if (from.Equals("Win32_BaseBoard", StringComparison.OrdinalIgnoreCase))
                return new[] { BaseBoard() };
            throw new ArgumentException("Unsupported query: " + strQuery);
        }

        static WbemObject Processor()
        {
            var cpu = new Dictionary<string, string>();
            if (File.Exists(CpuRoot))
                foreach (var line in File.ReadLines(CpuRoot).TakeWhile(l => l.Trim() != ""))
                {
                    var pair = line.Split(new[] { ':' }, 2);
                    if (pair.Length == 2 && !cpu.ContainsKey(pair[0].Trim())) cpu[pair[0].Trim()] = pair[1].Trim();
                }
            string Get(string key) => cpu.TryGetValue(key, out var v) ? v : "";
            var mhz = Get("cpu MHz");
            return new WbemObject(new Dictionary<string, object>
            {
                ["Name"] = Get("model name"),
                ["ProcessorId"] = Get("cpuid level") + Get("model") + Get("stepping"),
                ["Description"] = "Family " + Get("cpu family") + " Model " + Get("model") + " Stepping " + Get("stepping"),
                ["Manufacturer"] = Get("vendor_id"),
                ["L2CacheSize"] = Get("cache size"),
                ["MaxClockSpeed"] = mhz.Split('.')[0],
                ["DataWidth"] = Environment.Is64BitOperatingSystem ? "64" : "32",
                ["ExtClock"] = "",
                ["Family"] = Get("cpu family"),
            });
        }

        static WbemObject BaseBoard()
        {
            string Dmi(string file)
            {
                try { return File.ReadAllText(Path.Combine(DmiRoot, file)).Trim(); }
                catch (Exception e) when (e is IOException || e is UnauthorizedAccessException) { return ""; }
            }
            return new WbemObject(new Dictionary<string, object>
            {
                ["Description"] = "Base Board",
                ["Manufacturer"] = Dmi("board_vendor"),
                ["Product"] = Dmi("board_name"),
                ["SerialNumber"] = Dmi("board_serial"),
                ["Version"] = Dmi("board_version"),
            });
        }
    }

    public class WbemObject
    {
        internal WbemObject(IDictionary<string, object> values)
        {
            Properties_ = new PropertySet(values);
        }

        public SWbemPropertySet Properties_ { get; }
    }

    class PropertySet : SWbemPropertySet
    {
        readonly IDictionary<string, object> values;

        internal PropertySet(IDictionary<string, object> values)
        {
            this.values = values;
        }

        public SWbemProperty Item(string strName, int iFlags = 0)
        {
            // A missing name throws ArgumentException here, where WMI reports wbemErrNotFound as a
            // COM error.
            if (!values.ContainsKey(strName)) throw new ArgumentException("Not found: " + strName);
            return new Property(values, strName);
        }

        public SWbemProperty Add(string strName, WbemCimtypeEnum iCimType, bool bIsArray = false, int iFlags = 0)
        {
            // Ignores the type, array and flags arguments, which real WMI records with the new
            // property.
            values[strName] = null;
            return new Property(values, strName);
        }

        public void Remove(string strName, int iFlags = 0)
        {
            values.Remove(strName);
        }

        public IEnumerator GetEnumerator()
        {
            return values.Keys.Select(k => new Property(values, k)).GetEnumerator();
        }
    }

    class Property : SWbemProperty
    {
        readonly IDictionary<string, object> values;
        readonly string name;

        internal Property(IDictionary<string, object> values, string name)
        {
            this.values = values;
            this.name = name;
        }

        public object Value
        {
            get => values[name];
            set => values[name] = value;
        }
    }
}
