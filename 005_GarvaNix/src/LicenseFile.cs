using System;
using System.Collections.Generic;
using System.Linq;
using Microsoft.VisualBasic;
using System.Text;
using System.IO;
using System.Security.Cryptography;

namespace GarvaNix
{
    public class LicenseFile
    {

        public static Dictionary<string, string> readLicense(string fileLicLocation, ref Exception exception)
        {
            exception = null;

            string data = "";
            StreamReader freader = null;
            try
            {
                //tratar o ficheiro baixado n deixando passar tao cedo o path e filtrando o .lic
                string[] files = Directory.GetFiles(fileLicLocation, "*.lic");

                if ((files.Length == 0)) {
                    exception = new Exception("Missing License File!");
                    return null;
                }

                foreach (string foundFile in files) 
                {

                    freader = new StreamReader(foundFile);

                    string buffer = "";
                    long idx = 1;
                    //retirar apenas uma às tantas licenças que encontrar na localização
                    while (!freader.EndOfStream)
                    {
                        buffer = freader.ReadLine();
                        data = data + simpleCrypt(buffer) + Environment.NewLine;
                        idx++;
                    }
                    break;

                }
                

            }
            catch (Exception ex)
            {
                exception = ex;
                return null;
            }
            finally
            {
                if (freader != null) { freader.Close(); }
            }

            if (data.Length == 0)
            {
                exception = new Exception("Invalid License File!");
                return null;
            }
            //carregar o conteud deste ficheiro para um dicionary e verificar se contem o que é esperado
            Dictionary<string, string> returnValues = new Dictionary<string, string>();

            returnValues.Add("Id", null); //id do ficheiro de licenciamento na app, id da licença na BD
            returnValues.Add("App", null);
            returnValues.Add("Usr", null);
            returnValues.Add("Lic", null);
            returnValues.Add("SNr", null);
            returnValues.Add("Dev", null); //guid de registo do dispositivo (na app)
            returnValues.Add("UId", null); //id do registo do dispositivo na BD
            returnValues.Add("CIn", null); //codigo de instalação do software, que pode ser atribuida a outro dispositivo sem passar pela chamads que introduz o guid de registo

            string[] values = data.Split(new string[]{Environment.NewLine}, StringSplitOptions.RemoveEmptyEntries);
            if (values.Length < 4)
            {
                exception = new Exception("Corrupted License File!");
                return null;
            }

            if (values[0].Trim().Length == 0) { exception = new Exception("Missing Application Id!"); return null; }
            if (values[1].Trim().Length == 0) { exception = new Exception("Missing User Id!"); return null; }
            if (values[2].Trim().Length == 0) { exception = new Exception("Missing License Id!"); return null; }
            if (values[3].Trim().Length == 0) { exception = new Exception("Missing Serial Number!"); return null; }

            returnValues["App"] = values[0];
            returnValues["Usr"] = values[1];
            returnValues["Lic"] = values[2];
            returnValues["SNr"] = values[3];

            for (int i = 4; i < values.Length; i++)
            {
                if (values[i].StartsWith("UId:"))
                {
                    if (values[i].Trim().Length == 4) { exception = new Exception("Missing UId!"); return null; }
                    returnValues["UId"] = values[i].Trim().Replace("UId:", "");
                    break;
                }
            }
            
            return returnValues;

        }

        public static Dictionary<string, string> writeLicense(string fileLicLocation, string uId, ref Exception exception)
        {
            exception = null;

            string data = "";
            StreamReader freader = null;

            try
            {
                //tratar o ficheiro baixado n deixando passar tao cedo o path e filtrando o .lic
                string[] files = Directory.GetFiles(fileLicLocation, "*.lic");
                if ((files.Length == 0))
                {
                    exception = new Exception("Missing License File!");
                    return null;
                }


                foreach (string foundFile in files) 
                {

                    try
                    {
                        freader = new StreamReader(foundFile);

                        string buffer = "";
                        long idx = 1;
                        //retirar apenas uma às tantas licenças que encontrar na localização
                        while (!freader.EndOfStream)
                        {
                            buffer = freader.ReadLine();
                            data = data + simpleCrypt(buffer) + Environment.NewLine;
                            idx++;
                        }
                    }
                    catch (Exception ex)
                    {
                        exception = ex;
                        return null;
                    }
                    finally
                    {
                        if (freader != null) { freader.Close(); }
                    }
                    data = data + "UId:" + uId + Environment.NewLine;

                    data = simpleCrypt(data);
                    File.WriteAllText(foundFile, data, System.Text.Encoding.UTF8);
                    break;

                }
                
            }
            catch (Exception ex)
            {
                exception = ex;
                return null;
            }

            Dictionary<string, string> licenseData = readLicense(fileLicLocation, ref exception);
            if (exception != null) { return null; }

            return licenseData;
            
        }

        private static string simpleCrypt(string data)
        {

            string returnVal = ""; 
            for (int i = 1; i <= data.Length; i++)
            {
                string cVal = "";
                if (Strings.Asc((Strings.Mid(data, i, 1)))  < 128) //converter caract
                {
                    cVal = Convert.ToString(Strings.Asc(Strings.Mid(data, i, 1)) + 128);
                }
                else if (Strings.Asc((Strings.Mid(data, i, 1))) > 128) //converter caract
                {
                    cVal = Convert.ToString(Strings.Asc(Strings.Mid(data, i, 1)) - 128);
                }
                returnVal = returnVal + Strings.Chr(Convert.ToInt32(cVal));
                
                
            }

            return returnVal;
        }





        static string GetMd5Hash(MD5 md5Hash, string input)
        {

            // Convert the input string to a byte array and compute the hash.
            byte[] data = md5Hash.ComputeHash(Encoding.UTF8.GetBytes(input));

            // Create a new Stringbuilder to collect the bytes
            // and create a string.
            StringBuilder sBuilder = new StringBuilder();

            // Loop through each byte of the hashed data 
            // and format each one as a hexadecimal string.
            for (int i = 0; i < data.Length; i++)
            {
                sBuilder.Append(data[i].ToString("x2"));
            }

            // Return the hexadecimal string.
            return sBuilder.ToString();
        }

        // Verify a hash against a string.
        static bool VerifyMd5Hash(MD5 md5Hash, string input, string hash)
        {
            // Hash the input.
            string hashOfInput = GetMd5Hash(md5Hash, input);

            // Create a StringComparer an compare the hashes.
            StringComparer comparer = StringComparer.OrdinalIgnoreCase;

            if (0 == comparer.Compare(hashOfInput, hash))
            {
                return true;
            }
            else
            {
                return false;
            }
        }

    }
}
