/*
 * Lists one quarter's guard rows for the chosen partido and, for each row, looks for the same
 * lawyer's entries under related partido codes on the day before, the same day and the day after.
 * BtnBuscar_Click builds a SELECT from the year, quarter and partido combos and binds the result
 * to gridControlLista. It then runs one extra query per row and appends each match to tabla, which
 * gridRepe shows. FormListasTrimestre_Load must run first, because it adds the columns that
 * tabla.NewRow needs.
 */
using System;
using System.Data;
using System.Windows.Forms;

namespace MelviNex
{
    public partial class FormListasTrimestre
    {
        private void BtnBuscar_Click(object sender, EventArgs e)
        {
            // Clear removes the rows but keeps the columns added at load, so matches from an
            // earlier search do not pile up.
            tabla.Clear();
            var MES = comboBoxEditAno.Text;
            int numeroAno;
            // MES takes the year text; text that is not an integer becomes empty, so the values
            // compared are bare two-digit strings such as '04'.
            if (!int.TryParse(MES, out numeroAno)) MES = "";
            // With no quarter selected the index is -1, no case matches and whereMes stays empty,
            // so the month is not filtered at all.
            int numeroMes = comboBoxEditMes.SelectedIndex;
            var whereMes = "";

            // Each case accepts three year-month strings: year 2023 with index 1 gives strAnoMes
            // '202304', '202305' or '202306'.
            switch (numeroMes)
            {
                case 0:
                    whereMes = " AND (tblGuardias.strAnoMes = '" + MES + "01' OR tblGuardias.strAnoMes = '" + MES + "02' OR tblGuardias.strAnoMes = '" + MES + "03')"; break;
                case 1:
                    whereMes = " AND (tblGuardias.strAnoMes = '" + MES + "04' OR tblGuardias.strAnoMes = '" + MES + "05' OR tblGuardias.strAnoMes = '" + MES + "06')"; break;
                case 2:
                    whereMes = " AND (tblGuardias.strAnoMes = '" + MES + "07' OR tblGuardias.strAnoMes = '" + MES + "08' OR tblGuardias.strAnoMes = '" + MES + "09')"; break;
                case 3:
                    whereMes = " AND (tblGuardias.strAnoMes = '" + MES + "10' OR tblGuardias.strAnoMes = '" + MES + "11' OR tblGuardias.strAnoMes = '" + MES + "12')"; break;
            }

            string partido, LARGE;
            // Only index 0 is tested, so any other index, including -1 when nothing is chosen,
            // takes the second filter.
            if (comboPartido.SelectedIndex == 0)//"algeciras
                partido = " WHERE (tblGuardias.strPartidoCyrobex LIKE '9%') AND (tblGuardias.strPartidoCyrobex <> '9AE')";
            else
                partido = " WHERE ((tblGuardias.strPartidoCyrobex LIKE '14%') or (tblGuardias.strPartidoCyrobex LIKE '7%'))";

            LARGE = "ORDER BY tblGuardias.strPartidoCyrobex, tblGuardias.dtmFecha";

            ConnAbog Solicitud = new ConnAbog();
            // The inner join drops guard rows whose idLetrado has no match in FABOGADO, while the
            // left join keeps rows without a substitute and leaves NOMBRESUSTITUTO null for them.
            string COD = "SELECT tblGuardias.idGuardias, tblGuardias.strAnoMes, CONVERT(varchar,tblGuardias.dtmFecha,103) as fecha, tblGuardias.strPartidoCyrobex, tblGuardias.idLetrado, BradeTor.dbo.FABOGADO.NOMBRE, tblGuardias.intSecuencia, tblGuardias.intLetradoSustituido, tblGuardias.intContadorAsistencias,FABOG.nombre AS NOMBRESUSTITUTO FROM PROCAC.dbo.tblGuardias INNER JOIN BradeTor.dbo.FABOGADO ON tblGuardias.idLetrado = BradeTor.dbo.FABOGADO.CODIGO left JOIN BradeTor.dbo.FABOGADO as FABOG ON tblGuardias.intLetradoSustituido=FABOG.CODIGO " + partido + whereMes + LARGE;
            DataSet datos = Solicitud.CreateDataSet(COD);


            gridControlLista.DataSource = datos.Tables[0];

            //buscar la fecha del dia anterior registrado en el partido PROCAC
            for (int i = 0; i < datos.Tables[0].Rows.Count; i++)
            {
                // Codes are tested by substring position: IndexOf returns -1 when the text is
                // absent, so '> -1' means 'contains anywhere', not 'starts with'; '7' matches any
                // code holding that digit.
                var idpartido = datos.Tables[0].Rows[i]["strPartidoCyrobex"].ToString();
                
                int pgIndex = idpartido.IndexOf("PG");
                int catorceIndex = idpartido.IndexOf("14");
                int siete = idpartido.IndexOf("7");//buscar si es siete 
                int nueve = idpartido.IndexOf("9");
                int pv = idpartido.IndexOf("PV");
                int pgd=idpartido.IndexOf("PGD");
                int pmed = idpartido.IndexOf("PM");
                
                var idlet = datos.Tables[0].Rows[i]["idLetrado"].ToString();

                string fecha1,fecha2,fecha3,qladm,wladm,SqlWindows;

                
                // The fecha column is dd/mm/yyyy text from CONVERT style 103, and DateTime.Parse
                // reads it with the current culture; "FECHA" finds it because DataRow column
                // lookup ignores case.
                fecha1 = DateTime.Parse(datos.Tables[0].Rows[i]["FECHA"].ToString()).ToShortDateString();
                // fecha2 and fecha3 are the day before and the day after.
                fecha2 = DateTime.Parse(datos.Tables[0].Rows[i]["FECHA"].ToString()).AddDays(-1).ToShortDateString();
                fecha3 = DateTime.Parse(datos.Tables[0].Rows[i]["FECHA"].ToString()).AddDays(1).ToShortDateString();


                wladm = " and idLetrado ="+idlet;

                qladm = "SELECT [strPartidoCyrobex],[strAnoMes],CONVERT(varchar,tblGuardias.dtmFecha,103) as FECHA,[idLetrado] FROM [PROCAC].[dbo].[tblGuardias] where  (dtmFecha = '"+fecha1+"' or dtmFecha = '"+fecha2+"' or dtmFecha = '"+fecha3 + "') and ";
                
                SqlWindows = "";

                // A code holding both '7' and 'PG', such as '7PG', searches for '14PG'; pgIndex is
                // 1 there, so the block below is skipped and this choice stands.
                if (siete > -1 & pgIndex > -1 )
                { SqlWindows = " (strPartidoCyrobex = '14PG') "; }

                // Codes where "PG" is absent or at position 0, and "PGD" codes, get the
                // related-type search; other "PG" codes keep only what was set above.
                if (pgIndex < 1 || pgd > -1)
                {
                    // Later assignments overwrite earlier ones. For '14PV', catorceIndex is 0 and
                    // there is no '7' or '9', so the list is '14PG' or '7PG'.
                    if (pv > -1)
                    {
                        if (catorceIndex > -1) { SqlWindows = " (strPartidoCyrobex = '14PG' or strPartidoCyrobex = '7PG') "; }
                        if (siete > -1) { SqlWindows = " (strPartidoCyrobex = '14PG' or strPartidoCyrobex = '7PG') "; }
                        if (nueve > -1) { SqlWindows = " (strPartidoCyrobex = '9PG')  "; }

                    }

                    // '14PGD' reaches this point because pgd is 2, and it gets the PG and PV codes
                    // of both '14' and '7'.
                    if (pgd > -1)
                    {
                        if (catorceIndex > -1) { SqlWindows = " (strPartidoCyrobex = '14PG' or strPartidoCyrobex = '7PG' or strPartidoCyrobex = '14PV' or strPartidoCyrobex = '7PV') "; }
                        if (siete > -1) { SqlWindows = " (strPartidoCyrobex = '14PG' or strPartidoCyrobex = '7PG' or strPartidoCyrobex = '14PV' or strPartidoCyrobex = '7PV') ";}

                    }

                    if (pmed > -1)
                    {
                        if (nueve > -1) { SqlWindows = " (strPartidoCyrobex = '9PG' or strPartidoCyrobex = '9PV' )  "; }
                    }
                }

                // An empty filter, as for '14PG' (pgIndex 2, no '7', no 'PGD'), means no related
                // codes apply, and no query runs for that row.
                if (SqlWindows.Length>0)
                {
                    qladm = qladm + SqlWindows + wladm;

                    DataSet dts = Solicitud.CreateDataSet(qladm);

                    if (dts.Tables[0].Rows.Count > 0)
                    {
                        for (int T= 0; T < dts.Tables[0].Rows.Count; T++)
                        {
                            var row = tabla.NewRow();
                            // Partido_DUP keeps the code of the main row and Partido keeps the
                            // code of the match, so each pair can be read side by side.
                            row["Fecha"] = dts.Tables[0].Rows[T]["FECHA"].ToString();
                            row["Partido_DUP"] = idpartido;
                            row["Partido"] = dts.Tables[0].Rows[T]["strPartidoCyrobex"].ToString();
                            row["Letrado"] = idlet;


                            tabla.Rows.Add(row);
                        }
                        // The grid is rebound to the same tabla each time a row finds matches, so
                        // it shows every row added so far.
                        gridRepe.DataSource = tabla;
                    }

                } 
            }

        }

        private void FormListasTrimestre_Load(object sender, EventArgs e)
        {
            DataColumn column = new DataColumn();
            column.DataType = Type.GetType("System.String");
            column.ColumnName = "FECHA";
            tabla.Columns.Add(column);

            column = new DataColumn();
            column.DataType = Type.GetType("System.String");
            column.ColumnName = "Partido";
            tabla.Columns.Add(column);

            column = new DataColumn();
            column.DataType = Type.GetType("System.String");
            column.ColumnName = "Letrado"; 
            tabla.Columns.Add(column);

            column = new DataColumn();
            column.DataType = Type.GetType("System.String");
            column.ColumnName = "Partido_DUP";
            tabla.Columns.Add(column);


            // The year combo is rebuilt with the current year and the one before it, as text, and
            // these replace the designer's items.
            var NANO=""; NANO = DateTime.Now.Year.ToString();
            var ANO=""; ANO = (Convert.ToInt32(NANO) - 1).ToString();
            comboBoxEditAno.Properties.Items.Clear();
            comboBoxEditAno.Properties.Items.Add(NANO);
            comboBoxEditAno.Properties.Items.Add(ANO);
        }
    }
}
