/*
 * Builds a hardware fingerprint by reading baseboard, BIOS and processor properties through WMI,
 * joining them into one labeled text, hashing that text with MD5 and formatting the hash as
 * grouped uppercase hex. Value is the entry point: it computes the fingerprint once and caches it
 * in a static field, so later calls return the same string without querying WMI again. Every
 * property read goes through identifier, which returns the first readable value among a class's
 * instances, or an empty string when none has one.
 */
using System;
using System.Data;
using System.Runtime.CompilerServices;
using System.Management;
using System.Security.Cryptography;
using System.Text;
using GarvaNix;
using Microsoft.VisualBasic;

namespace GarvaNix
{
    public class DeviceFingerPrint
    {
        /// <summary>
        /// Cache shared by every caller, where empty means not yet computed; a failed computation
        /// leaves it empty, so the next call retries the WMI queries.
        /// </summary>
        private static string fingerPrint = string.Empty;
        /// <summary>
        /// Returns the cached or new fingerprint, or returns null and sets exception when any WMI
        /// query or the hashing throws; exception is reset on every call, so callers check it
        /// afterwards.
        /// </summary>
        public static string Value(ref Exception exception)
        {
            exception = null;
            if (string.IsNullOrEmpty(fingerPrint))
            {
                try
                {
                    String str1 = baseId();
                    String str2 = biosId();
                    String str3 = cpuId();
                    // The labels, newlines and order of the three parts are all hashed, so
                    // changing any of them changes every fingerprint and breaks matches against
                    // stored device ids.
                    fingerPrint = GetHash("BASE >> " + str1 + "\nBIOS >> " + str2 + "\nCPU >> " + str3);

                }
                catch (Exception ex)
                {
                    exception = ex;
                    return null;
                }
            }
            return fingerPrint;
        }

        /// <summary>
        /// ASCIIEncoding turns non-ASCII characters into '?', and MD5 yields 16 bytes, so the
        /// result is always 32 hex digits.
        /// </summary>
        private static string GetHash(string s)
        {
            MD5CryptoServiceProvider sec = new MD5CryptoServiceProvider();
            ASCIIEncoding enc = new ASCIIEncoding();
            byte[] bt = enc.GetBytes(s);
            return GetHexString(sec.ComputeHash(bt));
        }

        /// <summary>
        /// Writes each byte high nibble first in uppercase; for example 0xAF gives n2 = 10, written
        /// as 'A', and n1 = 15, written as 'F', so the pair reads "AF".
        /// </summary>
        private static string GetHexString(byte[] bt)
        {
            string s = string.Empty;
            for (int i = 0; i < bt.Length; i++)
            {
                byte b = bt[i];
                int n, n1, n2;
                n = (int)b;
                n1 = n & 15;
                n2 = (n >> 4) & 15;
                if (n2 > 9)
                    s += ((char)(n2 - 10 + (int)'A')).ToString();
                else
                    s += n2.ToString();
                if (n1 > 9)
                    s += ((char)(n1 - 10 + (int)'A')).ToString();
                else
                    s += n1.ToString();
                // Adds a dash after every second byte except the last, so 16 bytes become eight
                // groups of four digits with seven dashes, 39 characters in all.
                if ((i + 1) != bt.Length && (i + 1) % 2 == 0) s += "-";
            }
            return s;
        }

        /// <summary>
        /// Only instances whose wmiMustBeTrue property prints as "True" are considered; if that
        /// property is null, ToString throws outside the try and the exception reaches Value.
        /// </summary>
        private static string identifier(string wmiClass, string wmiProperty, string wmiMustBeTrue)
        {
            string result = "";
            ManagementClass mc = new ManagementClass(wmiClass);
            ManagementObjectCollection moc = mc.GetInstances();
            foreach (ManagementObject o in moc)
            {
                if (o[wmiMustBeTrue].ToString() == "True")
                {
                    //Only get the first one
                    if (result == "")
                    {
                        try
                        {
                            // A null or missing property throws here and the empty catch moves on
                            // to the next instance; the first successful read ends the loop, even
                            // if it yields an empty string.
                            result = o[wmiProperty].ToString();
                            break;
                        }
                        catch
                        {
                        }
                    }
                }
            }
            return result;
        }

        /// <summary>
        /// Same first-value search without a filter; failures in ManagementClass or GetInstances
        /// are not caught and propagate to the caller.
        /// </summary>
        private static string identifier(string wmiClass, string wmiProperty)
        {
            string result = "";
            ManagementClass mc = new ManagementClass(wmiClass);
            ManagementObjectCollection moc = mc.GetInstances();
            foreach (ManagementObject o in moc)
            {
                //Only get the first one
                if (result == "")
                {
                    try
                    {
                        result = o[wmiProperty].ToString();
                        break;
                    }
                    catch
                    {
                    }
                }
            }
            return result;
        }

        private static string baseId()
        {
            // Each property is its own WMI query, and a missing value leaves the text after its
            // label empty, e.g. "Model:;Manufacturer:X;SerialNumber:;".
            return ""
            + "Model:" + identifier("Win32_BaseBoard", "Model") + ";"
            + "Manufacturer:" + identifier("Win32_BaseBoard", "Manufacturer") + ";"
            + "SerialNumber:" + identifier("Win32_BaseBoard", "SerialNumber") + ";"
            ;
        }

        private static string biosId()
        {
            return ""
            + "Manufacturer:" + identifier("Win32_BIOS", "Manufacturer") + ";"
            + "SMBIOSBIOSVersion:" + identifier("Win32_BIOS", "SMBIOSBIOSVersion") + ";"
            + "IdentificationCode:" + identifier("Win32_BIOS", "IdentificationCode") + ";"
            + "SerialNumber:" + identifier("Win32_BIOS", "SerialNumber") + ";"
            + "ReleaseDate:" + identifier("Win32_BIOS", "ReleaseDate") + ";"
            + "Version:" + identifier("Win32_BIOS", "Version") + ";"
            ;
        }

        private static string cpuId()
        {
            return ""
            + "UniqueId:" + identifier("Win32_Processor", "UniqueId") + ";"
            + "ProcessorId:" + identifier("Win32_Processor", "ProcessorId") + ";"
            + "Name:" + identifier("Win32_Processor", "Name") + ";"
            + "Manufacturer:" + identifier("Win32_Processor", "Manufacturer") + ";"
            + "MaxClockSpeed:" + identifier("Win32_Processor", "MaxClockSpeed") + ";"
            ;
        }

        private static string diskId()
        {
            // Same "Name:value;" layout as the other builders, with empty values where a property
            // can't be read.
            return ""
            + "Model:" + identifier("Win32_DiskDrive", "Model") + ";"
            + "Manufacturer:" + identifier("Win32_DiskDrive", "Manufacturer") + ";"
            + "Signature:" + identifier("Win32_DiskDrive", "Signature") + ";"
            + "TotalHeads:" + identifier("Win32_DiskDrive", "TotalHeads") + ";"
            ;
        }

        private static string videoId()
        {
            return ""
            + "DriverVersion:" + identifier("Win32_VideoController", "DriverVersion") + ";"
            + "Name:" + identifier("Win32_VideoController", "Name") + ";"
            ;
        }

        private static string macId()
        {
            // Takes the MAC address of the first adapter whose IPEnabled is true.
            return ""
            + "MACAddressAndIPEnabled:" + identifier("Win32_NetworkAdapterConfiguration", "MACAddress", "IPEnabled") + ";"
            ;
        }
    }
}
