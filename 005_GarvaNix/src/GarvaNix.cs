/*
 * Checks an application license against three sources: this machine's fingerprint, a license file
 * and a database record. verifyLicense reads the file and makes sure it belongs to app, then looks
 * up the database record for that app, license number and device. If no record exists and the file
 * has no UId yet, it creates one. File and record fields must then agree, and a file without a UId
 * is rewritten with the record's UId. Each failure returns false with exception set; success
 * returns true and hands back the database record through license.
 */
using System;
using System.Collections.Generic;
using System.Security.Cryptography;
using System.IO;

using GarvaNix;

namespace GarvaNix
{
    public class GarvaNix
    {
        public const string PRIVATE_KEY_XML = "PRIVATE_KEY_XML_PLACEHOLDER";
        public const string PUBLIC_KEY_XML = "<RSAKeyValue><Modulus>z+BNykeC0tOdC55p2G+FMO4dPjH7WxVVFzmNNtLyF2q0/y0h4NkeJoLNs0g1wo/HApJD5wR2BCa6RcRhisAmQQthoT84pqeSEhOL5h65Z9EeA90xmmFTh9sOHUta86Nz6WVwqI4kQLK9kY28i/1W089AKMiWfExwh2OMmiiCGuk=</Modulus><Exponent>AQAB</Exponent></RSAKeyValue>";

        /// <summary>
        /// license is assigned only on success, so after a failure it still holds whatever the
        /// caller passed in.
        /// </summary>
        public static bool verifyLicense(string fileLicLocation, string dbLicConnectionString, string app, ref Dictionary<string, string> license, ref Exception exception)
        {
            exception = null;

            string verifyLicenseDeviceId = DeviceFingerPrint.Value(ref exception);
            // DeviceFingerPrint.Value signals failure through both exception and a null result, so
            // both are checked.
            if (exception != null)
                return false;
            if (verifyLicenseDeviceId == null)
            {
                exception = new Exception("Can't get Device Id!");
                return false;
            }

            Dictionary<string, string> verifyLicense = LicenseFile.readLicense(fileLicLocation, ref exception);
            if (exception != null)
                return false;
            if (verifyLicense == null)
            {
                exception = new Exception("Can't get File License!");
                return false;
            }
            // The Dictionary indexer throws KeyNotFoundException when a key is absent; that is not
            // caught here, so it reaches the caller instead of being stored in exception.
            string verifyLicenseApp = verifyLicense["App"];
            string verifyLicenseUsr = verifyLicense["Usr"];
            string verifyLicenseLic = verifyLicense["Lic"];
            string verifyLicenseSNr = verifyLicense["SNr"];
            // A null UId means the file is not yet bound to a server record; otherwise the "UId:"
            // prefix is stripped so the value can be compared with the database's UId.
            string verifyLicenseUId = verifyLicense["UId"] == null ? null : verifyLicense["UId"].Replace("UId:", "");

            if (verifyLicenseApp != app)
            {
                exception = new Exception("Incorrect license file!");
                return false;
            }

            Dictionary<string, string> dbLicense = LicenseDatabase.readLicense(dbLicConnectionString, app, verifyLicenseLic, verifyLicenseDeviceId, ref exception);
            if (exception != null)
                return false;
            // A null record makes every db field null, which the dbId check below treats as no
            // record.
            string dbId = dbLicense == null ? null : dbLicense["Id"];
            string dbApp = dbLicense == null ? null : dbLicense["App"];
            string dbUsr = dbLicense == null ? null : dbLicense["Usr"];
            string dbLic = dbLicense == null ? null : dbLicense["Lic"];
            string dbSNr = dbLicense == null ? null : dbLicense["SNr"];
            string dbDev = dbLicense == null ? null : dbLicense["Dev"];
            string dbUId = dbLicense == null ? null : dbLicense["UId"];
            string dbCIn = dbLicense == null ? null : dbLicense["CIn"];
            if (dbId == null)
            {
                // A file that already carries a UId but has no matching record for this device is
                // rejected rather than registered again.
                if (verifyLicenseUId != null)
                {
                    exception = new Exception("Missing server license!");
                    return false;
                }
                dbLicense = LicenseDatabase.writeLicense(dbLicConnectionString, app, verifyLicenseUsr, verifyLicenseLic, verifyLicenseSNr, verifyLicenseDeviceId, ref exception);
                if (exception != null)
                    return false;
                dbId = dbLicense == null ? null : dbLicense["Id"];
                dbApp = dbLicense == null ? null : dbLicense["App"];
                dbUsr = dbLicense == null ? null : dbLicense["Usr"];
                dbLic = dbLicense == null ? null : dbLicense["Lic"];
                dbSNr = dbLicense == null ? null : dbLicense["SNr"];
                dbDev = dbLicense == null ? null : dbLicense["Dev"];
                dbUId = dbLicense == null ? null : dbLicense["UId"];
                dbCIn = dbLicense == null ? null : dbLicense["CIn"];
            }

            // Catches both a failed lookup that was not replaced and a write that returned null or
            // a record without an Id.
            if (dbId == null)
            {
                exception = new Exception("Can't create server license!");
                return false;
            }
            // String != compares values, and a null on one side only also counts as a mismatch.
            if (verifyLicenseApp != dbApp)
            {
                exception = new Exception("Invalid License (App)!");
                return false;
            }
            if (verifyLicenseUsr != dbUsr)
            {
                exception = new Exception("Invalid License (Usr)!");
                return false;
            }
            if (verifyLicenseLic != dbLic)
            {
                exception = new Exception("Invalid License (Lic)!");
                return false;
            }
            if (verifyLicenseSNr != dbSNr)
            {
                exception = new Exception("Invalid License (SNr)!");
                return false;
            }
            if (verifyLicenseUId != dbUId)
            {
                // Binding step: on a first run the file has no UId, the new record has UId X, and
                // the file is rewritten with X, so later runs compare X with X and pass.
                if (verifyLicenseUId == null)
                {
                    verifyLicense = LicenseFile.writeLicense(fileLicLocation, dbUId, ref exception);
                    if (exception != null)
                        return false;
                    if (verifyLicense == null)
                    {
                        exception = new Exception("Can't get File License!");
                        return false;
                    }
                }
                else
                {
                    exception = new Exception("Invalid License (UId)!");
                    return false;
                }
            }
            // The caller receives the database record, not the rewritten file contents.
            license = dbLicense;
            return true;
        }
    }
}
