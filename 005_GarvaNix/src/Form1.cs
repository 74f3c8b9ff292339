/*
 * Shows license data in a read-only text box and stamps a hardware code into the license file. The
 * check button passes the working folder to LicenseFile.readLicense. The save button first builds
 * a four-hex-digit code in GetHardwareId, which queries WMI properties through GatherWmiValue,
 * then hands that code to LicenseFile.writeLicense. Both handlers show either the error message or
 * the formatted fields through logIn.
 */
using System;
using System.Collections.Generic;
using System.Management;
using System.Security.Cryptography;
using System.Text;
using System.Windows.Forms;

namespace GarvaNix
{
    public partial class Form1 : Form
    {
        /// <summary>
        /// Read once when the form is created, so later changes to the working directory do not
        /// change where license files are searched for.
        /// </summary>
        string root = Environment.CurrentDirectory;

        public Form1()
        {
            InitializeComponent();
        }

        private void btnCheckLicense_Click(object sender, EventArgs e)
        {
            Exception exception = null;
            // On failure readLicense returns null and sets exception, so the exception check must
            // come before any formatting.
            Dictionary<string, string> licenseData = LicenseFile.readLicense(root + "\\", ref exception);
            if (exception != null)
            {
                logIn(exception.Message);
                return;
            }
            logIn(FormatLicenseData(licenseData));
        }

        private void logIn(string message)
        {
            textMessage.Text = message;
        }

        public static string FormatLicenseData(Dictionary<string, string> p)
        {
            // Fields such as Id and Dev can hold null, and string concatenation turns them into
            // empty lines instead of failing.
            return p["Id"] + Environment.NewLine + p["App"] + Environment.NewLine + p["Usr"] + Environment.NewLine + p["Lic"] +
                     Environment.NewLine + p["Dev"] + Environment.NewLine + p["SNr"] + Environment.NewLine + p["UId"];
        }

        private void btnSaveLicense_Click(object sender, EventArgs e)
        {
            Exception exception = null;
            Dictionary<string, string> licenseData = LicenseFile.writeLicense(root + "\\", GetHardwareId(), ref exception);
            if (exception != null)
            {
                logIn(exception.Message);
                return;
            }
            logIn(FormatLicenseData(licenseData));
        }

        public static string GetHardwareId()
        {
            UInt16 idRegister = 0;
            // Each call ORs the complement of one property's value into the register, so bits are
            // only ever set and the order of the calls does not change the result.
            idRegister = (UInt16)GatherWmiValue(idRegister, "Win32_Processor      - ", "UniqueId   ");
            idRegister = (UInt16)GatherWmiValue(idRegister, "Win32_Processor      - ", "ProcessorId");
            idRegister = (UInt16)GatherWmiValue(idRegister, "Win32_BaseBoard      - ", "SerialNumber");
            idRegister = (UInt16)GatherWmiValue(idRegister, "Win32_BIOS           - ", "SerialNumber");
            idRegister = (UInt16)GatherWmiValue(idRegister, "Win32_DiskDrive      - ", "Model      ");
            idRegister = (UInt16)GatherWmiValue(idRegister, "Win32_DiskDrive      - ", "SerialNumber");
            // Formats as four uppercase hex digits, so 0xCDCE becomes "CDCE".
            return String.Format("{0:X4}", idRegister);
        }

        public static Int32 GatherWmiValue(Int32 idRegister, String wmiClassName, String wmiProperty)
        {
            UInt16 intfGather = 0;
            String str = "";
            ManagementClass mc = null;

            mc = new ManagementClass(wmiClassName);

            try
            {
                ManagementObjectCollection moc = mc.GetInstances();

                foreach (ManagementObject mo in moc)
                {
                    Byte[] bHead;
                    Byte[] bTail;


                    // The switch matches on the name of the property's WMI type; any other type
                    // leaves str empty, and the register is returned unchanged for that instance.
                    switch ((String)mo.Properties[wmiProperty].Type.ToString())
                    {
                        case "String":
                            str = (String)mo.Properties[wmiProperty].Value;
                            break;
                        case "Array":
                            bHead = (Byte[])mo.Properties[wmiProperty].Value;
                            // Pads the array to four bytes with zeros; an array longer than four
                            // bytes makes CopyTo throw, and the catch then returns the register as
                            // it was passed in.
                            bTail = new Byte[] { (Byte)0x00, (Byte)0x00, (Byte)0x00, (Byte)0x00 };
                            bHead.CopyTo(bTail, 0);
                            str = "";
                            for (int i = 0; i < bTail.Length; i++)
                            {
                                str += ((Byte)bTail[i]).ToString("X2");
                            }
                            break;
                    }
                    if (str != "")
                    {
                        // For example, bytes 12 34 give "12340000". StringToBytes turns that into
                        // its UTF-8 characters 0x31 0x32 and so on, ToUInt16 reads 0x3231 on a
                        // little-endian machine, and its complement 0xCDCE is ORed into the
                        // register.
                        intfGather = (UInt16)~NormalizeUInt16(BitConverter.ToUInt16(StringToBytes(str), 0));
                        idRegister = (Int32)NormalizeUInt16((UInt16)(idRegister | intfGather));
                    }
                    intfGather = 0;
                    str = "";
                    // Only the first instance the query returns is used.
                    break;
                }

                if (mc != null) { mc.Dispose(); }

                return idRegister;
            }
            catch
            {
                // Any WMI or conversion failure leaves the register as it was passed in. This
                // includes a value shorter than two bytes, which ToUInt16 rejects.
                if (mc != null) { mc.Dispose(); }

                return idRegister;
            }
        }

        public static Byte[] StringToBytes(String str)
        {
            String[] hexBytes;
            String[] splitter = { " " };
            Decoder charDecoder = System.Text.Encoding.UTF8.GetDecoder();
            Int32 strLength;
            Char[] charBuffer;
            Byte[] byteBuffer;

            Byte[] bytes;

            hexBytes = str.Split(splitter, StringSplitOptions.RemoveEmptyEntries);

            // Space-separated input such as "0A 1B" is parsed as hex bytes. A single token, such
            // as the hex text built above, is returned as its UTF-8 bytes instead.
            if (hexBytes.Length > 1)
            {
                bytes = new Byte[hexBytes.Length];

                for (int i = 0; i < hexBytes.Length; i++)
                {
                    bytes[i] = Convert.ToByte(hexBytes[i], 16);
                }
            }
            else
            {

                strLength = str.Length;

                charBuffer = new Char[strLength];
                byteBuffer = new Byte[strLength];
                charDecoder.GetChars(byteBuffer, 0, byteBuffer.Length, charBuffer, 0);
                str.CopyTo(0, charBuffer, 0, strLength);

                bytes = System.Text.Encoding.UTF8.GetBytes(charBuffer, 0, strLength);
            }

            return bytes;
        }

        public static UInt16 NormalizeUInt16(UInt16 sint)
        {
            Byte[] bytes;

            // Converts to bytes and back in the same platform byte order, so the value comes back
            // unchanged.
            bytes = System.BitConverter.GetBytes(sint);
            return System.BitConverter.ToUInt16(bytes, 0);
        }
    }
}
