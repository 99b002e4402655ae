/*
 * Provides static helpers that Triple-DES encrypt text to an uppercase hex string and decode such
 * hex back to text, plus instance lookups that build SQL text, run it through
 * ConnAbog.CreateDataSet and read the first row. Encryption and decryption share no state: both
 * derive the key from the MD5 hash of the secret and take the cipher mode from the caller, so a
 * round trip needs the same secret and mode on both sides. Each lookup opens its own ConnAbog.
 */
using System;
using System.Data;
using System.IO;
using System.Linq;
using System.Security.Cryptography;
using System.Text;

namespace MelviNex
{
    class CYROBEXProc
    {
        /// <summary>
        /// Reverses EncryptString: an empty or null input returns an empty string, otherwise the
        /// hex is parsed into bytes, decrypted and turned back into characters.
        /// </summary>
        public static string DecryptString(string InputString, string SecretKey, CipherMode CyphMode = CipherMode.ECB)
        {

            if (string.IsNullOrEmpty(InputString))
            {
                return "";
            }
            else
            {

                TripleDESCryptoServiceProvider objDES = new TripleDESCryptoServiceProvider();

                // Sizes the byte buffer at one byte per two hex characters, so a 32-character
                // input gives Round(15) + 1 = 16 bytes.
                byte[] bytInput = new byte[(int)Math.Round(InputString.Length / 2.0 - 1) + 1];
                // MD5 yields 16 bytes, which Triple DES accepts as a key, so a secret of any
                // length produces a valid key.
                MD5CryptoServiceProvider objMD5CryptoService = new MD5CryptoServiceProvider();
                //Convert out secret key into a byte array
                objDES.Key = objMD5CryptoService.ComputeHash(ASCIIEncoding.ASCII.GetBytes(SecretKey));
                //Set the cipher mode
                objDES.Mode = CyphMode;
                //Convert the input string to a byte array
                int i;
                int loopTo = bytInput.Length - 1;
                for (i = 0; i <= loopTo; i++)
                {
                    // Reads hex pair i at offset i * 2, so byte 3 comes from characters 6 and 7.
                    int intHexCharValue = Convert.ToInt32(InputString.Substring(i * 2, 2), 16);
                    System.ComponentModel.ByteConverter objByteConv = new System.ComponentModel.ByteConverter();
                    bytInput[i] = 0;
                    bytInput[i] = System.Convert.ToByte(objByteConv.ConvertTo(intHexCharValue, typeof(byte)));
                }
                //Create the crypto objects
                MemoryStream objMemoryStream = new MemoryStream();
                // Writing ciphertext through a decryptor leaves plaintext in the memory stream;
                // wrong key, mode or padding throws CryptographicException, which this method does
                // not catch.
                CryptoStream objCryptoStream = new CryptoStream(objMemoryStream, objDES.CreateDecryptor(), CryptoStreamMode.Write);
                //Decrypt the data
                objCryptoStream.Write(bytInput, 0, bytInput.Length);
                // Processes the final padded block and strips the padding; without it the last
                // block would be missing from the output.
                objCryptoStream.FlushFinalBlock();
                //Convert decrypted data to a string
                System.Text.StringBuilder objSB = new System.Text.StringBuilder();
                byte[] bytOutput = objMemoryStream.ToArray();
                objMemoryStream.Close();
                int intLoop;
                // UBound returns Length - 1, so an empty result gives -1 and the loop is skipped.
                int loopTo1 = Microsoft.VisualBasic.Information.UBound(bytOutput, 1);
                for (intLoop = 0; intLoop <= loopTo1; intLoop++)
                    objSB.Append(Microsoft.VisualBasic.Strings.Chr((int)bytOutput[intLoop]));
                //Return the decrypted string
                return objSB.ToString();
            }
        }

        /// <summary>
        /// Encrypts the UTF-8 bytes of the input and returns two uppercase hex digits per
        /// ciphertext byte; a CryptographicException yields an empty string instead.
        /// </summary>
        public static string EncryptString(string InputString, string SecretKey, CipherMode CyphMode = CipherMode.ECB)
        {
            //Convert our input string to a byte array
            try
            {



                TripleDESCryptoServiceProvider objDES = new TripleDESCryptoServiceProvider();
                byte[] bytInput = System.Text.ASCIIEncoding.UTF8.GetBytes(InputString);
                MD5CryptoServiceProvider ObjMD5 = new MD5CryptoServiceProvider();
                //Convert our secret key to a byte array
                objDES.Key = ObjMD5.ComputeHash(ASCIIEncoding.ASCII.GetBytes(SecretKey));
                //Set the Cipher Mode
                objDES.Mode = CyphMode;
                //Create the needed objects
                MemoryStream objMemoryStream = new MemoryStream();
                // The 8-byte block with default PKCS7 padding means 5 input bytes encrypt to 8
                // bytes (16 hex characters) and 8 input bytes to 16 bytes (32 hex characters).
                CryptoStream objCryptoStream = new CryptoStream(objMemoryStream, objDES.CreateEncryptor(), CryptoStreamMode.Write);
                //Encrypt the data
                objCryptoStream.Write(bytInput, 0, bytInput.Length);
                // Emits the padded final block; the ciphertext is incomplete until this runs.
                objCryptoStream.FlushFinalBlock();
                //Convert encrypted data to a hex string
                System.Text.StringBuilder objSB = new System.Text.StringBuilder();
                byte[] bytOutput = objMemoryStream.ToArray();
                objMemoryStream.Close();
                int intLoop;
                int loopTo = Microsoft.VisualBasic.Information.UBound(bytOutput, 1);
                for (intLoop = 0; intLoop <= loopTo; intLoop++)
                    objSB.AppendFormat("{0:X2}", bytOutput[intLoop]);
                //Return the encrypted string
                return objSB.ToString();
            }
            catch (CryptographicException)
            {

                return "";
            }
        }

        /// <summary>
        /// Doubles every single quote so the value can sit inside a quoted SQL string literal; null
        /// becomes an empty string.
        /// </summary>
        private static string SqlText(string value)
        {
            return value == null ? "" : value.Replace("'", "''");
        }

        /// <summary>
        /// Returns "codep-codof" for the first row matching the dni; there is no row-count check,
        /// so no match makes Rows[0] throw.
        /// </summary>
        public string departamento(string usuario)
        {
            ConnAbog conn = new ConnAbog();

            string SqlSelect = "SELECT Oficina.codigo as codof, Oficina.descripcion, departamentos.descripcion AS nombredep, departamentos.codigo AS codep";

            SqlSelect += " FROM (usuarios INNER JOIN Oficina ON usuarios.codigoOficina = Oficina.codigo)";
            SqlSelect += " INNER JOIN departamentos ON usuarios.codigoDepartamento = departamentos.codigo where dni='" + SqlText(usuario) + "'";

            DataSet ds = conn.CreateDataSet(SqlSelect);
            return ds.Tables[0].Rows[0]["codep"] + "-" + ds.Tables[0].Rows[0]["codof"];
        }

        public string buscarncolegiadonom(int codigo)
        {
            string strsql;
            ConnAbog conn = new ConnAbog();
            // codigo is an int, so it is concatenated without quoting or SqlText.
            strsql = "Select nombre from bradetor.dbo.fabogado where codigo=" + codigo;
            DataSet dst = conn.CreateDataSet(strsql);
            if (dst.Tables[0].Rows.Count > 0)
            {
                return dst.Tables[0].Rows[0][0].ToString();
            }
            else
            {
                // "NULO" marks no matching row; callers must compare against this text rather than
                // null.
                return "NULO";
            }
        }

        public string buscarncolegiadocif(int codigo)
        {
            string strsql;
            ConnAbog conn = new ConnAbog();
            strsql = "Select cif from bradetor.dbo.fabogado where codigo=" + codigo;
            DataSet dst = conn.CreateDataSet(strsql);
            if (dst.Tables[0].Rows.Count > 0)
            {
                return dst.Tables[0].Rows[0][0].ToString();
            }
            else
            {
                return "NULO";
            }
        }
        /// <summary>
        /// Reverse of the two lookups above: finds codigo by cif, with the cif quoted through
        /// SqlText.
        /// </summary>
        public string buscarcifcolegiadoncoleg(string cif)
        {
            string strsql;
            ConnAbog conn = new ConnAbog();
            strsql = "Select codigo from bradetor.dbo.fabogado where cif='" + SqlText(cif) + "'";
            DataSet dst = conn.CreateDataSet(strsql);
            if (dst.Tables[0].Rows.Count > 0)
            {
                return dst.Tables[0].Rows[0][0].ToString();
            }
            else
            {
                return "NULO";
            }
        }

        public string nombdep(string codigodep)
        {
            string strsql;
            ConnAbog conn = new ConnAbog();
            strsql = "SELECT [codigo],[descripcion],GrupoDatos FROM [REGES].[dbo].[departamentos] where codigo='" + SqlText(codigodep) + "'";
            DataSet ds = conn.CreateDataSet(strsql);
            if (ds.Tables[0].Rows.Count > 0)
            {
                // Column 1 is descripcion in the select list.
                return ds.Tables[0].Rows[0][1].ToString();
            }
            else
            {
                return "NULO";
            }
        }

        /// <summary>
        /// Same query as nombdep but returns column 2, GrupoDatos.
        /// </summary>
        public string depgrupo(string codigodep)
        {
            string strsql;
            ConnAbog conn = new ConnAbog();
            strsql = "SELECT [codigo],[descripcion],GrupoDatos FROM [REGES].[dbo].[departamentos] where codigo='" + SqlText(codigodep) + "'";
            DataSet ds = conn.CreateDataSet(strsql);
            if (ds.Tables[0].Rows.Count > 0)
            {
                return ds.Tables[0].Rows[0][2].ToString();
            }
            else
            {
                return "NULO";
            }
        }

        public string dniusuario(string usuarios)
        {
            // Matches on the usuario column, not dni, and returns the dni of the first match.
            string dsqlop = "Select nombre,dni,seguridad,usuario from usuarios where usuario='" + SqlText(usuarios) + "'";
            DataSet dstus = new DataSet();
            ConnAbog conn = new ConnAbog();
            dstus = conn.CreateDataSet(dsqlop);
            // "NO" is returned when no user row matches.
            string dniu = "NO";
            if (dstus.Tables[0].Rows.Count > 0)
            {
                dniu = dstus.Tables[0].Rows[0]["dni"].ToString();
            }
            return dniu;
        }

        public string fechaiso()
        {
            System.DateTime datec = System.DateTime.Now;
            // Builds local time as yyyy-MM-ddTHH:mm:ss with a 24-hour clock, without fractional
            // seconds or a time-zone offset.
            var isofechainst = Microsoft.VisualBasic.Strings.Format(datec, "yyyy") + "-" + Microsoft.VisualBasic.Strings.Format(datec, "MM") + "-" + Microsoft.VisualBasic.Strings.Format(datec, "dd") + "T" + Microsoft.VisualBasic.Strings.Format(datec, "HH:mm:ss");
            return isofechainst;
        }
    }
}
