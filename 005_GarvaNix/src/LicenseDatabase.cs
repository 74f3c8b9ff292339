/*
 * Reads and inserts licence rows in a SQL Server table through ADO.NET, and gives each row back as
 * a dictionary from column name to text. Both methods catch any exception raised inside their try
 * blocks, pass it back through the ref parameter and return null, so callers must check for null
 * before using the dictionary. writeLicense inserts a row and then calls readLicense with the same
 * app, licence and device to return what is stored.
 */
using System;
using System.Collections.Generic;
using System.Data.SqlClient;

namespace GarvaNix
{
    // Licence rows of the ERP's database, table Lic (Id, App, Usr, Lic, SNr, Dev, UId, CIn, Params).
    public class LicenseDatabase
    {

        /// <summary>
        /// Returns the matching row with the lowest Id. If no row matches, it returns the
        /// pre-filled dictionary with every value null, so an empty result is different from the
        /// null returned on failure.
        /// </summary>
        public static Dictionary<string, string> readLicense(string dbLicConnectionString, string app, string lic, string deviceId, ref Exception exception)
        {
            exception = null;

            // The eight keys are set up front. They also act as the column list the reader copies
            // from, so every key must name a column in the SELECT.
            Dictionary<string, string> returnValues = new Dictionary<string, string>();
            returnValues.Add("Id", null); //sem registo na BD
            returnValues.Add("App", null);
            returnValues.Add("Usr", null);
            returnValues.Add("Lic", null);
            returnValues.Add("SNr", null);
            returnValues.Add("Dev", null);
            returnValues.Add("UId", null);
            returnValues.Add("CIn", null);

            try
            {
                // TOP(1) with ORDER BY Id picks the lowest Id when several rows share App, Lic and
                // Dev, so further duplicate inserts do not change which row is returned.
                using (SqlConnection connection = new SqlConnection(dbLicConnectionString))
                using (SqlCommand command = new SqlCommand("SELECT TOP(1) Id, App, Usr, Lic, SNr, Dev, UId, CIn FROM Lic WHERE App = @App AND Lic = @Lic AND Dev = @Dev ORDER BY Id", connection))
                {
                    command.Parameters.AddWithValue("@App", app);
                    command.Parameters.AddWithValue("@Lic", lic);
                    command.Parameters.AddWithValue("@Dev", deviceId);
                    connection.Open();
                    using (SqlDataReader reader = command.ExecuteReader())
                    {
                        if (reader.Read())
                        {
                            // The loop iterates over a copy of the keys because it assigns to the
                            // same dictionary it reads the keys from.
                            foreach (string key in new List<string>(returnValues.Keys))
                            {
                                object value = reader[key];
                                // DBNull becomes null. Other values become text through
                                // Convert.ToString, so CIn comes back as a date formatted in the
                                // current culture rather than as a DateTime.
                                returnValues[key] = value == DBNull.Value ? null : Convert.ToString(value);
                            }
                        }
                    }
                }
            }
            catch (Exception ex)
            {
                exception = ex;
                return null;
            }

            return returnValues;
        }

        /// <summary>
        /// There is no check for an existing row before the insert. If a row with the same App, Lic
        /// and Dev already exists, the returned dictionary holds that earlier row, not the one just
        /// inserted.
        /// </summary>
        public static Dictionary<string, string> writeLicense(string dbLicConnectionString, string app, string usr, string lic, string snr, string deviceId, ref Exception exception)
        {
            exception = null;

            try
            {
                using (SqlConnection connection = new SqlConnection(dbLicConnectionString))
                using (SqlCommand command = new SqlCommand("INSERT INTO Lic (App, Usr, Lic, SNr, Dev, UId, CIn) VALUES (@App, @Usr, @Lic, @SNr, @Dev, @UId, @CIn)", connection))
                {
                    command.Parameters.AddWithValue("@App", app);
                    command.Parameters.AddWithValue("@Usr", usr);
                    command.Parameters.AddWithValue("@Lic", lic);
                    command.Parameters.AddWithValue("@SNr", snr);
                    command.Parameters.AddWithValue("@Dev", deviceId);
                    command.Parameters.AddWithValue("@UId", Guid.NewGuid().ToString()); //id do registo do dispositivo na BD
                    // The timestamp is the local time of the machine running this code, not UTC.
                    command.Parameters.AddWithValue("@CIn", DateTime.Now);
                    connection.Open();
                    command.ExecuteNonQuery();
                }
            }
            catch (Exception ex)
            {
                exception = ex;
                return null;
            }

            // readLicense resets the exception. If this read fails, the row stays inserted but the
            // caller still gets null.
            return readLicense(dbLicConnectionString, app, lic, deviceId, ref exception);
        }
    }
}
