/*
 * Recomputes and compares the check character of Spanish tax identifiers: ValidarCIF derives a
 * CIF's control digit or letter from its seven digits, and ValidarNIF derives a DNI number's
 * letter from the number modulo 23 through obtenerLetra. A wrong check character or malformed
 * input gives false, and only ValidarNIF also shows a message box when an exception occurs.
 */
using System;
using System.Collections.Generic;
using System.Data.Odbc;
using System.Security.Cryptography;

namespace MelviNex
{
    class CalculosDNICIF
    {
        public bool ValidarCIF(string cif)
        {
           
            try
            {
                int impares = 0, pares = 0, control;
                string res;
                int c;

                string[] letraNif = new String[15] { "A", "B", "C", "D", "E", "F", "G", "H", "I", "J", "K", "L", "M", "N", "0" }; //Letras correspondientes a los valores de control
                string[] lControl = new String[10] { "A", "B", "C", "D", "E", "F", "G", "H", "I", "J" }; //Letras de inicio para que el NIF solo admita un número
                int[] c3 = new int[10] { 1, 2, 3, 4, 5, 6, 7, 8, 9, 0 }; //Equivalencia letra a numero

                // Only a minimum length is checked: the first character is never read, characters
                // past index 8 are ignored, and a null string throws into the catch.
                if (cif.Length < 9) return false; //Si no tiene un formato valido devuelve error
                
                cif = cif.ToUpper();//Pasamos a mayusculas
                res = cif.Substring(8, 1); //Caracter de control (8 si no lleva lera de control ni guión 9 si lo lleva)

                string temp1;
                // The c++ in the body makes each pass read two characters, so positions 1, 3 and 5
                // are doubled into pares and positions 2, 4 and 6 are added to impares; c leaves
                // the loop as 7, which is doubled below.
                for (c = 1; c < 7; c++)
                {
                    // Appending "0" ensures at least two characters, and the first two are summed
                    // as digits: 2*3 gives "60", so 6, and 2*7 gives "140", so 1+4=5.
                    temp1 = (2 * int.Parse(cif.Substring(c++, 1))).ToString() + "0";
                    pares += int.Parse(temp1.ToString().Substring(0, 1)) + int.Parse(temp1.ToString().Substring(1, 1));
                    impares += int.Parse(cif.Substring(c, 1));
                }
                temp1 = (2 * int.Parse(cif.Substring(c, 1))).ToString() + "0";
                pares += int.Parse(temp1.Substring(0, 1)) + int.Parse(temp1.Substring(1, 1));

                int temp2 = impares + pares;

                // Takes the last decimal digit of the sum. For "B12345674" the doubled digits give
                // 2+6+1+5=14, plus 2+4+6=12, making 26, so control is 10-6=4 and "4" or "D"
                // passes.
                control = int.Parse( temp2.ToString().Substring((temp2.ToString().Length - 1), 1));
                control = 10 - control;
                if (control == 10) control = 0;
                // The numeric check is tested first; the letters run A (1) to I (9), and J (0).
                if (res == control.ToString() || res == letraNif[(control + 9) % 10]) return true;
                return false;
            }
            catch (Exception)
            {
                return false;
            }
        }




        //Funcion que devuelve la letra correspondiente a un numero de DNI
        private static string obtenerLetra(int numero)
        {
            
            // The table is rebuilt on every call, and only keys 0 to 22 exist, so any other key
            // throws.
            Dictionary<int, string> listLetras = new Dictionary<int, string>();
            listLetras.Add(0, "T");
            listLetras.Add(1, "R");
            listLetras.Add(2, "W");
            listLetras.Add(3, "A");
            listLetras.Add(4, "G");
            listLetras.Add(5, "M");
            listLetras.Add(6, "Y");
            listLetras.Add(7, "F");
            listLetras.Add(8, "P");
            listLetras.Add(9, "D");
            listLetras.Add(10, "X");
            listLetras.Add(11, "B");
            listLetras.Add(12, "N");
            listLetras.Add(13, "J");
            listLetras.Add(14, "Z");
            listLetras.Add(15, "S");
            listLetras.Add(16, "Q");
            listLetras.Add(17, "V");
            listLetras.Add(18, "H");
            listLetras.Add(19, "L");
            listLetras.Add(20, "C");
            listLetras.Add(21, "K");
            listLetras.Add(22, "E");
            return listLetras[numero];
        }

        public bool ValidarNIF(string NIF)
        {
            if (NIF == "") return false;      
            try
            {
                // The last character is taken as the letter and the rest must parse as an int;
                // non-digits, overflow or a null string throw into the catch.
                string letra = NIF.Substring(NIF.Length - 1, 1);
                NIF = NIF.Substring(0, NIF.Length - 1);
                int dni = int.Parse(NIF);
                                     
                // 12345678 % 23 = 14, which maps to "Z". A negative number gives a negative
                // remainder, which has no key, so the lookup throws.
                int resto  = dni % 23;
                string letraEsperada = obtenerLetra(resto);
                if (letraEsperada != letra.ToUpper()) return false;    
                          
                return true;                
            }
            catch(Exception ex)
            {
                System.Windows.Forms.MessageBox.Show("Error al validar NIF: " + ex.Message, "Error al validar NIF", System.Windows.Forms.MessageBoxButtons.OK, System.Windows.Forms.MessageBoxIcon.Exclamation);
                return false;
            }
        }
    }
}
