// Stand-in for System.Management (WMI), which Mono does not implement (ManagementClass throws "not implemented").
// Only the members GarvaNix uses (DeviceFingerPrint, Form1): new ManagementClass(name), GetInstances(), the
// collection, a ManagementObject's indexer and Properties[name].Type/.Value, Dispose. The WMI classes GarvaNix
// names are answered from this machine's own identifiers (Linux): Win32_BaseBoard and Win32_BIOS from the
// firmware tables (/sys/class/dmi/id, the ACPI root table's OEM id and revision), Win32_Processor from
// /proc/cpuinfo (ProcessorId rebuilt from the CPUID signature and feature flags listed there), Win32_DiskDrive
// from /sys/block (the MBR signature read from the disk), Win32_VideoController from /sys/class/drm and
// Win32_NetworkAdapterConfiguration from /sys/class/net. What this machine does not expose is null, as WMI
// leaves such properties. Another class name is refused as WMI refuses it ("Invalid class"), and a property
// the class lacks as "Not found".
using System.Collections;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Linq;
using System.Net.NetworkInformation;

namespace System.Management
{
    /// <summary>
    /// Answers WMI queries from Linux system files. A ManagementClass keeps the name it was given,
    /// and GetInstances looks that name up in Classes, ignoring case, calls the matching generator
    /// and wraps each property list it yields in a ManagementObject. Each call to GetInstances
    /// builds its instances again from the files. Read turns a missing, unreadable or blank file
    /// into a null value rather than an error. Property lookup by name also ignores case and throws
    /// ManagementException for an absent name, so callers may ask only for the names a generator
    /// lists.
    /// </summary>
    public enum CimType
    {
        None = 0, SInt16 = 2, SInt32 = 3, Real32 = 4, Real64 = 5, String = 8, Boolean = 11, Object = 13, SInt8 = 16,
        UInt8 = 17, UInt16 = 18, UInt32 = 19, SInt64 = 20, UInt64 = 21, DateTime = 101, Reference = 102, Char16 = 103
    }

    public class ManagementException : SystemException
    {
        public ManagementException(string message) : base(message) { }
    }

    public class PropertyData
    {
        internal PropertyData(string name, CimType type, object value) { Name = name; Type = type; Value = value; }
        public string Name { get; }
        public CimType Type { get; }
        public object Value { get; }
        public bool IsArray => Value is Array;
    }

    public class PropertyDataCollection : IEnumerable
    {
        private readonly List<PropertyData> properties;
        internal PropertyDataCollection(List<PropertyData> properties) { this.properties = properties; }
        public int Count => properties.Count;
        public PropertyData this[string propertyName] =>
            properties.FirstOrDefault(p => string.Equals(p.Name, propertyName, StringComparison.OrdinalIgnoreCase))
            ?? throw new ManagementException("Not found");
        public IEnumerator GetEnumerator() => properties.GetEnumerator();
    }

    public class ManagementBaseObject : IDisposable
    {
        internal ManagementBaseObject(List<PropertyData> properties) { Properties = new PropertyDataCollection(properties); }
        public PropertyDataCollection Properties { get; }
        public object this[string propertyName] => Properties[propertyName].Value;
        /// <summary>
        /// Dispose does nothing in this stub, unlike System.Management, whose Dispose releases the
        /// underlying WMI object.
        /// </summary>
        public void Dispose() { }
    }

    public class ManagementObject : ManagementBaseObject
    {
        internal ManagementObject(List<PropertyData> properties) : base(properties) { }
    }

    public class ManagementObjectCollection : ICollection, IDisposable
    {
        private readonly List<ManagementObject> objects;
        internal ManagementObjectCollection(List<ManagementObject> objects) { this.objects = objects; }
        public int Count => objects.Count;
        public bool IsSynchronized => false;
        public object SyncRoot => this;
        public void CopyTo(Array array, int index) => ((ICollection)objects).CopyTo(array, index);
        public IEnumerator GetEnumerator() => objects.GetEnumerator();
        public void Dispose() { }
    }

    public class ManagementClass : ManagementObject
    {
        private readonly string className;

        /// <summary>
        /// The class object itself carries no properties in this stub, so its indexer throws "Not
        /// found" for every name. In System.Management the class object lists the class's
        /// properties, with empty values.
        /// </summary>
        public ManagementClass(string path) : base(new List<PropertyData>()) { className = path; }

        public ManagementObjectCollection GetInstances()
        {
            Func<IEnumerable<List<PropertyData>>> instances;
            if (!Classes.TryGetValue(className ?? "", out instances)) throw new ManagementException("Invalid class");
            return new ManagementObjectCollection(instances().Select(p => new ManagementObject(p)).ToList());
        }

        private static readonly Dictionary<string, Func<IEnumerable<List<PropertyData>>>> Classes =
            new Dictionary<string, Func<IEnumerable<List<PropertyData>>>>(StringComparer.OrdinalIgnoreCase)
            {
                { "Win32_BaseBoard", BaseBoard }, { "Win32_BIOS", Bios }, { "Win32_Processor", Processors },
                { "Win32_DiskDrive", DiskDrives }, { "Win32_VideoController", VideoControllers },
                { "Win32_NetworkAdapterConfiguration", NetworkAdapters },
            };

        private static PropertyData Text(string name, string value) => new PropertyData(name, CimType.String, value);

        /// <summary>The first line of a file, trimmed; null when it is missing, unreadable or empty.</summary>
        private static string Read(string path)
        {
            try
            {
                var line = File.ReadLines(path).FirstOrDefault()?.Trim();
                return string.IsNullOrEmpty(line) ? null : line;
            }
            catch (Exception) { return null; }
        }

        private static string Dmi(string name) => Read("/sys/class/dmi/id/" + name);

        private static IEnumerable<List<PropertyData>> BaseBoard()
        {
            yield return new List<PropertyData>
            {
                Text("Manufacturer", Dmi("board_vendor")), Text("Product", Dmi("board_name")), Text("Model", null),
                Text("SerialNumber", Dmi("board_serial")), Text("Version", Dmi("board_version")),
            };
        }

        private static IEnumerable<List<PropertyData>> Bios()
        {
            // bios_date is MM/DD/YYYY; WMI gives a CIM datetime.
            string releaseDate = null;
            DateTime date;
            if (DateTime.TryParseExact(Dmi("bios_date") ?? "", "MM/dd/yyyy", CultureInfo.InvariantCulture, DateTimeStyles.None, out date))
                releaseDate = date.ToString("yyyyMMdd", CultureInfo.InvariantCulture) + "000000.000000+000";
            yield return new List<PropertyData>
            {
                Text("Manufacturer", Dmi("bios_vendor")), Text("SMBIOSBIOSVersion", Dmi("bios_version")),
                Text("IdentificationCode", null), Text("SerialNumber", Dmi("product_serial")),
                new PropertyData("ReleaseDate", CimType.DateTime, releaseDate), Text("Version", AcpiOemVersion()),
            };
        }

        /// <summary>WMI's BIOS Version: the ACPI root table's OEM id and OEM revision (hex), as "OEMID  - 1072009".</summary>
        private static string AcpiOemVersion()
        {
            foreach (var table in new[] { "/sys/firmware/acpi/tables/XSDT", "/sys/firmware/acpi/tables/RSDT" })
            {
                try
                {
                    var header = new byte[28];
                    using (var stream = File.OpenRead(table))
                        if (stream.Read(header, 0, header.Length) < header.Length) continue;
                    var oemId = new string(header.Skip(10).Take(6).Select(b => (char)b).ToArray());
                    return oemId + " - " + BitConverter.ToUInt32(header, 24).ToString("X", CultureInfo.InvariantCulture);
                }
                catch (Exception) { }
            }
            return null;
        }

        // CPUID leaf 1 EDX feature bits, in the names /proc/cpuinfo lists them.
        private static readonly string[] EdxFlags =
        {
            "fpu", "vme", "de", "pse", "tsc", "msr", "pae", "mce", "cx8", "apic", null, "sep", "mtrr", "pge", "mca", "cmov",
            "pat", "pse36", "pn", "clflush", null, "dts", "acpi", "mmx", "fxsr", "sse", "sse2", "ss", "ht", "tm", "ia64", "pbe",
        };

        private static IEnumerable<List<PropertyData>> Processors()
        {
            // One instance per physical package, as WMI lists them.
            var blocks = new List<Dictionary<string, string>>();
            var block = new Dictionary<string, string>();
            foreach (var line in File.ReadAllLines("/proc/cpuinfo").Concat(new[] { "" }))
            {
                var colon = line.IndexOf(':');
                if (colon > 0) block[line.Substring(0, colon).Trim()] = line.Substring(colon + 1).Trim();
                else if (line.Trim().Length == 0 && block.Count > 0) { blocks.Add(block); block = new Dictionary<string, string>(); }
            }
            Func<Dictionary<string, string>, string, string> get = (b, key) => b.TryGetValue(key, out var value) && value.Length > 0 ? value : null;
            uint maxKhz;
            var maxMhz = uint.TryParse(Read("/sys/devices/system/cpu/cpu0/cpufreq/cpuinfo_max_freq"), out maxKhz) ? (object)(maxKhz / 1000) : null;
            var index = 0;
            foreach (var cpu in blocks.GroupBy(b => get(b, "physical id") ?? "0").Select(g => g.First()))
            {
                yield return new List<PropertyData>
                {
                    Text("DeviceID", "CPU" + index++), Text("Name", get(cpu, "model name")), Text("Manufacturer", get(cpu, "vendor_id")),
                    Text("ProcessorId", ProcessorId(cpu, get)), Text("UniqueId", null), new PropertyData("MaxClockSpeed", CimType.UInt32, maxMhz),
                };
            }
        }

        /// <summary>WMI's ProcessorId: CPUID leaf 1 EDX then EAX in hex; null where /proc/cpuinfo lists no x86 signature.</summary>
        private static string ProcessorId(Dictionary<string, string> cpu, Func<Dictionary<string, string>, string, string> get)
        {
            int family, model, stepping;
            if (!int.TryParse(get(cpu, "cpu family"), out family) || !int.TryParse(get(cpu, "model"), out model) ||
                !int.TryParse(get(cpu, "stepping"), out stepping) || get(cpu, "flags") == null) return null;
            var extendedModel = family == 6 || family >= 15 ? model >> 4 : 0;
            var eax = (uint)(stepping & 0xF | (model & 0xF) << 4 | Math.Min(family, 15) << 8 | extendedModel << 16 | Math.Max(family - 15, 0) << 20);
            var flags = new HashSet<string>(get(cpu, "flags").Split(' '));
            uint edx = 0;
            for (var bit = 0; bit < EdxFlags.Length; bit++)
                if (EdxFlags[bit] != null && flags.Contains(EdxFlags[bit])) edx |= 1u << bit;
            return edx.ToString("X8") + eax.ToString("X8");
        }

        private static IEnumerable<List<PropertyData>> DiskDrives()
        {
            // The block devices backed by a device (not loop, ram or zram ones).
            var index = 0;
            foreach (var disk in Directory.GetDirectories("/sys/block").Where(d => Directory.Exists(Path.Combine(d, "device"))).OrderBy(d => d, StringComparer.Ordinal))
            {
                ulong sectors;
                yield return new List<PropertyData>
                {
                    Text("DeviceID", @"\\.\PHYSICALDRIVE" + index++), Text("Model", Read(Path.Combine(disk, "device/model"))),
                    Text("Manufacturer", Read(Path.Combine(disk, "device/vendor"))),
                    Text("SerialNumber", Read(Path.Combine(disk, "device/serial")) ?? Read(Path.Combine(disk, "serial"))),
                    new PropertyData("Signature", CimType.UInt32, MbrSignature(Path.GetFileName(disk))),
                    new PropertyData("TotalHeads", CimType.UInt32, null),
                    new PropertyData("Size", CimType.UInt64, ulong.TryParse(Read(Path.Combine(disk, "size")), out sectors) ? (object)(sectors * 512) : null),
                };
            }
        }

        /// <summary>The disk signature in the master boot record (bytes 440-443); null when unreadable or absent.</summary>
        private static object MbrSignature(string disk)
        {
            try
            {
                var sector = new byte[512];
                using (var stream = File.OpenRead("/dev/" + disk))
                    if (stream.Read(sector, 0, sector.Length) < sector.Length || sector[510] != 0x55 || sector[511] != 0xAA) return null;
                var signature = BitConverter.ToUInt32(sector, 440);
                return signature == 0 ? null : (object)signature;
            }
            catch (Exception) { return null; }
        }

        private static IEnumerable<List<PropertyData>> VideoControllers()
        {
            if (!Directory.Exists("/sys/class/drm")) yield break;
            foreach (var card in Directory.GetDirectories("/sys/class/drm", "card*").Where(c => !Path.GetFileName(c).Contains("-")).OrderBy(c => c, StringComparer.Ordinal))
            {
                // The driver named in the device's uevent, its own version or the kernel's for a driver built into it.
                var uevent = new Dictionary<string, string>();
                try
                {
                    foreach (var line in File.ReadAllLines(Path.Combine(card, "device/uevent")).Where(l => l.Contains("=")))
                        uevent[line.Substring(0, line.IndexOf('='))] = line.Substring(line.IndexOf('=') + 1);
                }
                catch (Exception) { }
                string driver, pciId;
                uevent.TryGetValue("DRIVER", out driver);
                uevent.TryGetValue("PCI_ID", out pciId);
                yield return new List<PropertyData>
                {
                    Text("Name", driver), Text("DriverVersion", driver == null ? null : Read("/sys/module/" + driver + "/version") ?? Read("/proc/sys/kernel/osrelease")),
                    Text("PNPDeviceID", pciId == null ? null : "PCI\\VEN_" + pciId.Replace(":", "&DEV_").ToUpperInvariant()),
                };
            }
        }

        private static IEnumerable<List<PropertyData>> NetworkAdapters()
        {
            var addressed = new HashSet<string>(NetworkInterface.GetAllNetworkInterfaces()
                .Where(n => n.GetIPProperties().UnicastAddresses.Count > 0).Select(n => n.Name));
            var index = 0;
            foreach (var adapter in Directory.GetDirectories("/sys/class/net").Select(Path.GetFileName).Where(n => n != "lo").OrderBy(n => n, StringComparer.Ordinal))
            {
                var mac = Read("/sys/class/net/" + adapter + "/address")?.ToUpperInvariant();
                yield return new List<PropertyData>
                {
                    new PropertyData("Index", CimType.UInt32, (uint)index++), Text("Description", adapter),
                    Text("MACAddress", mac == null || mac.Trim('0', ':').Length == 0 ? null : mac),
                    new PropertyData("IPEnabled", CimType.Boolean, addressed.Contains(adapter)),
                };
            }
        }
    }
}
