/*
 * Edits the focused internet request from the side panel and from the grid itself. Each side-panel
 * field sends a "COLUMN='value'" fragment to ActualizaBBDD when Enter is pressed (check boxes and
 * the sex radio on change), then writes the same value into the focused grid cell. Address fields
 * also rebuild the composed DEFENDIDOD line, and a 5-character postcode fills in the town,
 * province and INE codes. Grid edits are saved in gridViewWeb_RowUpdated, which compares original
 * and current row versions and updates only the changed columns.
 */
#region DevExpress
using DevExpress.XtraGrid.Views.Grid;
#endregion

#region System
using System;
using System.Collections.Generic;
using System.Data;
using System.Linq;
using System.Windows.Forms;
using MelviNex;
using Delegacionesv2.Codes;
#endregion

namespace MelviNex
{
    public partial class FormPeticionesNIEInternet : DevExpress.XtraEditors.XtraForm
    {
        /// <summary>
        /// Doubles single quotes so a value can be placed between quotes in SQL, e.g. "D'Alba"
        /// becomes "D''Alba"; null stays null.
        /// </summary>
        private static string EscapeSql(string value)
        {
            return value == null ? null : value.Replace("'", "''");
        }

        /// <summary>
        /// On Enter, saves the cleaned first name and the composed DEFENDIDO name as "Ape1 Ape2,
        /// Nom", or "Ape1, Nom" when there is no second surname.
        /// </summary>
        private void TxtNom_KeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Enter)
            {
                //Actualizamos nombre
                string sqlnomb = "DEFENDIDONOMBRE1='" + System.Text.RegularExpressions.Regex.Replace(TxtNom.Text.Normalize(System.Text.NormalizationForm.FormD), @"[^a-zA-ZÑ0-9 \u0303]+|(?<![Nn])\u0303", "").Normalize(System.Text.NormalizationForm.FormC) + "'";
                string sqlape;
                if (TxtApe2.Text.Length > 0)
                    sqlape = System.Text.RegularExpressions.Regex.Replace(txtApe1.Text.Normalize(System.Text.NormalizationForm.FormD), @"[^a-zA-ZÑ0-9 \u0303]+|(?<![Nn])\u0303", "").Normalize(System.Text.NormalizationForm.FormC) + " " + System.Text.RegularExpressions.Regex.Replace(TxtApe2.Text.Normalize(System.Text.NormalizationForm.FormD), @"[^a-zA-ZÑ0-9 \u0303]+|(?<![Nn])\u0303", "").Normalize(System.Text.NormalizationForm.FormC) + ", " + System.Text.RegularExpressions.Regex.Replace(TxtNom.Text.Normalize(System.Text.NormalizationForm.FormD), @"[^a-zA-ZÑ0-9 \u0303]+|(?<![Nn])\u0303", "").Normalize(System.Text.NormalizationForm.FormC);
                else
                    sqlape = System.Text.RegularExpressions.Regex.Replace(txtApe1.Text.Normalize(System.Text.NormalizationForm.FormD), @"[^a-zA-ZÑ0-9 \u0303]+|(?<![Nn])\u0303", "").Normalize(System.Text.NormalizationForm.FormC) + ", " + System.Text.RegularExpressions.Regex.Replace(TxtNom.Text.Normalize(System.Text.NormalizationForm.FormD), @"[^a-zA-ZÑ0-9 \u0303]+|(?<![Nn])\u0303", "").Normalize(System.Text.NormalizationForm.FormC);
                sqlnomb = sqlnomb + ", DEFENDIDO='" + sqlape + "' ";
                ActualizaBBDD(sqlnomb);
                gridControlWeb.RefreshDataSource();
                // The grid cells are set after the save so the visible row matches what was
                // written without reloading the grid.
                gridViewWeb.SetRowCellValue(gridViewWeb.FocusedRowHandle, "DEFENDIDONOMBRE1", TxtNom.Text);
                gridViewWeb.SetRowCellValue(gridViewWeb.FocusedRowHandle, "DEFENDIDO", sqlape);
            };
        }

        private void TxtDni_KeyDown(object sender, KeyEventArgs e)
        {
            string sqlcommand;
            if (e.KeyCode == Keys.Enter)
            {
                sqlcommand = "DEFENDIDONIF='" + EscapeSql(TxtDni.Text) + "'";
                ActualizaBBDD(sqlcommand);
                gridControlWeb.RefreshDataSource();
                gridViewWeb.SetRowCellValue(gridViewWeb.FocusedRowHandle, "DEFENDIDONIF", TxtDni.Text);
            };
        }

        private void gridLookUpEditTdoc_KeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Enter)
            {
                // EditValue.ToString() throws if nothing is selected in the lookup. The same
                // applies to the other lookup handlers that call ToString directly.
                var tdoc = gridLookUpEditTdoc.EditValue.ToString();
                string sqlcommand = "DEFENDIDOTIPODOC='" + EscapeSql(tdoc) + "'";
                ActualizaBBDD(sqlcommand);
                gridControlWeb.RefreshDataSource();
                gridViewWeb.SetRowCellValue(gridViewWeb.FocusedRowHandle, "DEFENDIDOTIPODOC", tdoc);
            };
        }

        private void gridLookUpEditNacio_KeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Enter)
            {
                var tdoc = gridLookUpEditNacio.EditValue.ToString();
                string sqlcommand = "NACIONALIDAD='" + EscapeSql(tdoc) + "'";
                ActualizaBBDD(sqlcommand);
                gridControlWeb.RefreshDataSource();
                gridViewWeb.SetRowCellValue(gridViewWeb.FocusedRowHandle, "NACIONALIDAD", tdoc);
            };
        }

        private void radioGroupSexo_SelectedIndexChanged(object sender, EventArgs e)
        {
            string sexo;
            // Index 0 stores "M"; any other index stores "H".
            if (radioGroupSexo.SelectedIndex == 0)
            {
                sexo = "M";
            }
            else
            {
                sexo = "H";
            }
            string sqlcommand = "SEXO='" + sexo + "'";
            ActualizaBBDD(sqlcommand);
            gridControlWeb.RefreshDataSource();
            gridViewWeb.SetRowCellValue(gridViewWeb.FocusedRowHandle, "SEXO", sexo);
        }

        private void gridLookUpEditEstCivil_KeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Enter)
            {
                var ecivil = gridLookUpEditEstCivil.EditValue.ToString();
                string sqlcommand = "ESTADOCIVIL='" + EscapeSql(ecivil) + "'";
                ActualizaBBDD(sqlcommand);
                gridControlWeb.RefreshDataSource();
                gridViewWeb.SetRowCellValue(gridViewWeb.FocusedRowHandle, "ESTADOCIVIL", ecivil);
            };
        }

        private void gridLookUpEditRegEco_KeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Enter)
            {
                var ecivil = gridLookUpEditRegEco.EditValue.ToString();
                string sqlcommand = "REGIMENECONOMICO='" + EscapeSql(ecivil) + "'";
                ActualizaBBDD(sqlcommand);
                gridControlWeb.RefreshDataSource();
                gridViewWeb.SetRowCellValue(gridViewWeb.FocusedRowHandle, "REGIMENECONOMICO", ecivil);
            }
        }

        private void txtFijo_KeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Enter)
            {
                var regimen = txtFijo.Text;
                string sqlcommand = "DEFENDIDOFIJO='" + EscapeSql(regimen) + "'";
                ActualizaBBDD(sqlcommand);
                gridControlWeb.RefreshDataSource();
                gridViewWeb.SetRowCellValue(gridViewWeb.FocusedRowHandle, "DEFENDIDOFIJO", txtFijo.Text);
            }
        }

        private void TxtMovil_KeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Enter)
            {
                var regimen = TxtMovil.Text;
                string sqlcommand = "DEFENDIDOMOVIL='" + EscapeSql(regimen) + "'";
                ActualizaBBDD(sqlcommand);
                gridControlWeb.RefreshDataSource();
                gridViewWeb.SetRowCellValue(gridViewWeb.FocusedRowHandle, "DEFENDIDOMOVIL", TxtMovil.Text);
            }
        }

        private void gridLookUpEditTvia_KeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Enter)
            {
                // Every address part handler rebuilds DEFENDIDOD from all the address controls, so
                // it always reflects the whole current address. The pattern is "type NAME(upper)Nº
                // number ESC stair floor door other". For example, CL, mayor, 5, A, 2, B and an
                // empty "other" give "CL MAYORNº 5 ESC A 2 B ". LETRA is not part of this line.
                var via = Convert.ToString(gridLookUpEditTvia.EditValue);
                string sqlcommand = "TIPOVIA='" + EscapeSql(via) + "'";
                string dire = Convert.ToString(gridLookUpEditTvia.EditValue) + " " + TxtNombreVia.Text.ToUpper() + "Nº " + TxtNcalle.Text + " ESC " + TxtEscalera.Text + " " + TxtPiso.Text + " " + TxtPta.Text + " " + TxtOtros.Text;
                sqlcommand = sqlcommand + ", DEFENDIDOD='" + EscapeSql(dire) + "' ";
                ActualizaBBDD(sqlcommand);
                gridControlWeb.RefreshDataSource();
                gridViewWeb.SetRowCellValue(gridViewWeb.FocusedRowHandle, "TIPOVIA", via);
            }
        }

        private void TxtNombreVia_KeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Enter)
            {
                var nombrevia = TxtNombreVia.Text;
                string sqlcommand = "NOMBREVIA='" + EscapeSql(nombrevia) + "'";
                string dire = Convert.ToString(gridLookUpEditTvia.EditValue) + " " + TxtNombreVia.Text.ToUpper() + "Nº " + TxtNcalle.Text + " ESC " + TxtEscalera.Text + " " + TxtPiso.Text + " " + TxtPta.Text + " " + TxtOtros.Text;
                sqlcommand = sqlcommand + ", DEFENDIDOD='" + EscapeSql(dire) + "' ";
                ActualizaBBDD(sqlcommand);
                gridControlWeb.RefreshDataSource();
                gridViewWeb.SetRowCellValue(gridViewWeb.FocusedRowHandle, "NOMBREVIA", TxtNombreVia.Text);
            }
        }

        private void TxtNcalle_KeyDown(object sender, KeyEventArgs e)
        {
            string sqlcommand;
            string dire;
            if (e.KeyCode == Keys.Enter)
            {
                string numerocalle = TxtNcalle.Text;
                sqlcommand = "NUMEROCALLE='" + EscapeSql(numerocalle) + "'";
                dire = Convert.ToString(gridLookUpEditTvia.EditValue) + " " + TxtNombreVia.Text.ToUpper() + "Nº " + TxtNcalle.Text + " ESC " + TxtEscalera.Text + " " + TxtPiso.Text + " " + TxtPta.Text + " " + TxtOtros.Text;
                sqlcommand = sqlcommand + ", DEFENDIDOD='" + EscapeSql(dire) + "' ";
                ActualizaBBDD(sqlcommand);
                gridControlWeb.RefreshDataSource();
                gridViewWeb.SetRowCellValue(gridViewWeb.FocusedRowHandle, "NUMEROCALLE", TxtNcalle.Text);
            }
        }

        private void TxtLetra_KeyDown(object sender, KeyEventArgs e)
        {
            string sqlcommand;
            string dire;
            if (e.KeyCode == Keys.Enter)
            {
                string nombreletra = TxtLetra.Text;
                sqlcommand = "LETRA='" + EscapeSql(nombreletra) + "'";
                dire = Convert.ToString(gridLookUpEditTvia.EditValue) + " " + TxtNombreVia.Text.ToUpper() + "Nº " + TxtNcalle.Text + " ESC " + TxtEscalera.Text + " " + TxtPiso.Text + " " + TxtPta.Text + " " + TxtOtros.Text;
                sqlcommand = sqlcommand + ", DEFENDIDOD='" + EscapeSql(dire) + "' ";
                ActualizaBBDD(sqlcommand);
                gridControlWeb.RefreshDataSource();
                gridViewWeb.SetRowCellValue(gridViewWeb.FocusedRowHandle, "LETRA", TxtLetra.Text);
            }
        }

        private void TxtEscalera_KeyDown(object sender, KeyEventArgs e)
        {
            string sqlcommand;
            string dire;
            if (e.KeyCode == Keys.Enter)
            {
                string nombreescalera = TxtEscalera.Text;
                sqlcommand = "ESCALERA='" + EscapeSql(nombreescalera) + "'";
                dire = Convert.ToString(gridLookUpEditTvia.EditValue) + " " + TxtNombreVia.Text.ToUpper() + "Nº " + TxtNcalle.Text + " ESC " + TxtEscalera.Text + " " + TxtPiso.Text + " " + TxtPta.Text + " " + TxtOtros.Text;
                sqlcommand = sqlcommand + ", DEFENDIDOD='" + EscapeSql(dire) + "' ";
                ActualizaBBDD(sqlcommand);
                gridControlWeb.RefreshDataSource();
                gridViewWeb.SetRowCellValue(gridViewWeb.FocusedRowHandle, "ESCALERA", TxtEscalera.Text);
            }
        }

        private void TxtPiso_KeyDown(object sender, KeyEventArgs e)
        {
            string sqlcommand;
            string dire;
            if (e.KeyCode == Keys.Enter)
            {
                string nombrepiso = TxtPiso.Text;
                sqlcommand = "PISO='" + EscapeSql(nombrepiso) + "'";
                dire = Convert.ToString(gridLookUpEditTvia.EditValue) + " " + TxtNombreVia.Text.ToUpper() + "Nº " + TxtNcalle.Text + " ESC " + TxtEscalera.Text + " " + TxtPiso.Text + " " + TxtPta.Text + " " + TxtOtros.Text;
                sqlcommand = sqlcommand + ", DEFENDIDOD='" + EscapeSql(dire) + "' ";
                ActualizaBBDD(sqlcommand);
                gridControlWeb.RefreshDataSource();
                gridViewWeb.SetRowCellValue(gridViewWeb.FocusedRowHandle, "PISO", TxtPiso.Text);
            }
        }

        private void TxtPta_KeyDown(object sender, KeyEventArgs e)
        {
            string sqlcommand;
            string dire;
            if (e.KeyCode == Keys.Enter)
            {
                string nombrepuerta = TxtPta.Text;
                sqlcommand = "PUERTA='" + EscapeSql(nombrepuerta) + "'";
                dire = Convert.ToString(gridLookUpEditTvia.EditValue) + " " + TxtNombreVia.Text.ToUpper() + "Nº " + TxtNcalle.Text + " ESC " + TxtEscalera.Text + " " + TxtPiso.Text + " " + TxtPta.Text + " " + TxtOtros.Text;
                sqlcommand = sqlcommand + ", DEFENDIDOD='" + EscapeSql(dire) + "' ";
                ActualizaBBDD(sqlcommand);
                gridControlWeb.RefreshDataSource();
                gridViewWeb.SetRowCellValue(gridViewWeb.FocusedRowHandle, "PUERTA", TxtPta.Text);
            }
        }

        private void TxtOtros_KeyDown(object sender, KeyEventArgs e)
        {
            string sqlcommand;
            string dire;
            if (e.KeyCode == Keys.Enter)
            {
                string otros = TxtOtros.Text;
                sqlcommand = "OTROS='" + EscapeSql(otros) + "'";
                dire = Convert.ToString(gridLookUpEditTvia.EditValue) + " " + TxtNombreVia.Text.ToUpper() + "Nº " + TxtNcalle.Text + " ESC " + TxtEscalera.Text + " " + TxtPiso.Text + " " + TxtPta.Text + " " + TxtOtros.Text;
                sqlcommand = sqlcommand + ", DEFENDIDOD='" + EscapeSql(dire) + "' ";
                ActualizaBBDD(sqlcommand);
                gridControlWeb.RefreshDataSource();
                gridViewWeb.SetRowCellValue(gridViewWeb.FocusedRowHandle, "OTROS", TxtOtros.Text);
            }
        }

        private void TxtCP_KeyDown(object sender, KeyEventArgs e)
        {
            if (e.KeyCode == Keys.Enter)
            {
                ConnAbog conecta = new ConnAbog();
                string sqlcommand = "DEFENDIDOCP='" + EscapeSql(TxtCP.Text) + "'";
                // Only a 5-character postcode triggers the lookups. The province and town come
                // from PROVI and pobla, and the INE codes from the first FMPPOB row with that
                // POB_COD. These four values are set in the grid only; the SQL fragment below
                // carries only DEFENDIDOCP.
                if (TxtCP.Text.Length == 5)
                {
                    string prov = conecta.PROVI(TxtCP.Text);
                    string pobla = conecta.pobla(TxtCP.Text);

                    string sqlinsprovmuni = "Select  POB_DES,CODIGOINE,CODPROV from FMPPOB  where POB_COD='" + EscapeSql(TxtCP.Text) + "'";
                    DataSet datsetinsprovmuni = new DataSet();
                    datsetinsprovmuni = conecta.CreateDataSet(sqlinsprovmuni);
                    if (datsetinsprovmuni.Tables[0].Rows.Count > 0)
                    {
                        gridViewWeb.SetRowCellValue(gridViewWeb.FocusedRowHandle, "PROVINCIAINE", datsetinsprovmuni.Tables[0].Rows[0]["CODPROV"].ToString());
                        gridViewWeb.SetRowCellValue(gridViewWeb.FocusedRowHandle, "MUNICIPIOINE", datsetinsprovmuni.Tables[0].Rows[0]["CODIGOINE"].ToString());
                        gridViewWeb.SetRowCellValue(gridViewWeb.FocusedRowHandle, "DEFENDIDOP", pobla);
                        gridViewWeb.SetRowCellValue(gridViewWeb.FocusedRowHandle, "DEFENDIDOPROVI", prov);
                    }
                }

                ActualizaBBDD(sqlcommand);
                gridControlWeb.RefreshDataSource();
                gridViewWeb.SetRowCellValue(gridViewWeb.FocusedRowHandle, "DEFENDIDOCP", TxtCP.Text);
            }
        }

        private void checkEditAuto_Click(object sender, EventArgs e)
        {
            string aut;
            // The check box state is saved as "S" or "N", the same values BtnAprobar_Click
            // compares against.
            if (checkEditAuto.Checked)
            {
                aut = "S";
            }
            else
            {
                aut = "N";
            }

            string sqlcommand = "AUTORIZACION='" + aut + "'";
            ActualizaBBDD(sqlcommand);
            gridControlWeb.RefreshDataSource();
            gridViewWeb.SetRowCellValue(gridViewWeb.FocusedRowHandle, "AUTORIZACION", aut);
        }

        private void checkEditMenor_Click(object sender, EventArgs e)
        {
            string aut;
            if (checkEditMenor.Checked)
            {
                aut = "S";
            }
            else
            {
                aut = "N";
            }

            string sqlcommand = "MENOR='" + aut + "'";
            ActualizaBBDD(sqlcommand);
            gridControlWeb.RefreshDataSource();
            gridViewWeb.SetRowCellValue(gridViewWeb.FocusedRowHandle, "MENOR", aut);
        }



        /// <summary>
        /// Clicking a row clears the panel, fills it from that row and loads its PDF. Any
        /// exception, such as a missing or null PDF cell, is ignored, leaving the panel as far as
        /// it got.
        /// </summary>
        private void gridViewWeb_RowCellClick(object sender, RowCellClickEventArgs e)
        {
            try
            {
                DataRow row = (sender as GridView).GetDataRow(e.RowHandle);
                limipiar();
                cargatxt(row);
                string rutapdf = (sender as GridView).GetFocusedRowCellValue("PDF").ToString();
                cargaPDF(rutapdf);
            }
            catch (Exception)
            {
            }
        }

        private void gridViewWeb_ValidateRow(object sender, DevExpress.XtraGrid.Views.Base.ValidateRowEventArgs e)
        {
            GridView gridView = sender as GridView;
            var fieldName = gridView.FocusedColumn;
            if (fieldName != null)
            {
                String ColumnName = fieldName.FieldName;
                object Value = gridView.GetRowCellValue(e.RowHandle, fieldName);
                DataRowView row = (DataRowView)gridView.GetRow(e.RowHandle);
                Type type = row.Row.Table.Columns[ColumnName].DataType;
                string filter = ""; // DataColumn expression format  
                // The filter is formatted by column type: int, decimal and double values stay
                // unquoted, strings are quoted, and any other type leaves it empty. For example,
                // CLAVEUNICA=12 or SEXO='H'.
                if (type == typeof(int) || type == typeof(decimal) || type == typeof(Double))
                {
                    filter = ColumnName + "=" + Value; // numeric  
                }
                else if (type == typeof(string))
                {
                    filter = ColumnName + "='" + Value + "'"; // string, enclose in single quotes  
                }
            }
        }
        /// <summary>
        /// Saves a grid-edited row to FPETICIONNIESINTERNET, limited to columns whose Current value
        /// differs from the Original. Rows that are not in the Modified state, or have no differing
        /// columns, produce no SQL.
        /// </summary>
        private void gridViewWeb_RowUpdated(object sender, DevExpress.XtraGrid.Views.Base.RowObjectEventArgs e)
        {
            var rowView = e.Row as DataRowView;
            if (rowView == null) return;

            ConnAbog conecta = new ConnAbog();
            DataRow row = rowView.Row;

            // Si no se ha modificado ninguna columna, salimos
            if (row.RowState != DataRowState.Modified) return;
            // Solo las columnas modificadas
            var originalValues = row.Table.Columns.Cast<DataColumn>()
                .Where(c => !object.Equals(row[c, DataRowVersion.Original], row[c, DataRowVersion.Current]))
                .ToList();

            // Si no hay columnas modificadas, salimos
            if (originalValues.Count == 0) return;

            // Si cambia DEFENDIDOCP, actualizamos el campo asociado
            if (originalValues.Any(c => c.ColumnName.Equals("DEFENDIDOCP", StringComparison.OrdinalIgnoreCase)))
            {
                // A null or DBNull postcode becomes an empty or short string, so the lookups below
                // are skipped.
                string codigoPostal = row["DEFENDIDOCP"]?.ToString().Trim() ?? "";

                if (codigoPostal.Length == 5)
                {
                    // Primero, obtener el nombre del municipio basado en el código postal
                    string sqlInsCodPos = $"SELECT POB_DES, CODIGOINE, CODPROV FROM FMPPOB WHERE POB_COD = '{EscapeSql(codigoPostal)}'";
                    var datasetInsCodPos = conecta.CreateDataSet(sqlInsCodPos);

                    if (datasetInsCodPos.Tables.Count > 0 && datasetInsCodPos.Tables[0].Rows.Count > 0)
                    {
                        DataRow rowPob = datasetInsCodPos.Tables[0].Rows[0];
                        string pobDes = rowPob["POB_DES"].ToString(); // Nombre del municipio
                        // The province name comes from the FMPPOB row whose POB_COD equals the
                        // first two characters of the postcode, e.g. "28" for "28001"; it stays
                        // empty if no such row exists.
                        string sqlInsCodPos2 = $"Select POB_DES,CODIGOINE,CODPROV from FMPPOB where pob_cod='{EscapeSql(codigoPostal.Substring(0, 2))}'";
                        var datasetInsCodPos2 = conecta.CreateDataSet(sqlInsCodPos2);
                        string pobDes2 = "";
                        if (datasetInsCodPos2.Tables[0].Rows.Count > 0)
                        {
                            pobDes2 = datasetInsCodPos2.Tables[0].Rows[0]["POB_DES"].ToString();
                        }
                        string codProv = rowPob["CODPROV"].ToString(); // Código de la provincia
                        string codIne = rowPob["CODIGOINE"].ToString(); // Código INE del municipio

                        row["DEFENDIDOP"] = pobDes; // Nombre del municipio
                        row["DEFENDIDOPROVI"] = pobDes2; // Nombre de la provincia
                        row["PROVINCIAINE"] = codProv; // Código de la provincia
                        row["MUNICIPIOINE"] = codIne; // Código INE del municipio
                        // The derived columns are added to the change list so the same UPDATE
                        // saves them along with the postcode.
                        originalValues.Add(row.Table.Columns["DEFENDIDOP"]);
                        originalValues.Add(row.Table.Columns["DEFENDIDOPROVI"]);
                        originalValues.Add(row.Table.Columns["PROVINCIAINE"]);
                        originalValues.Add(row.Table.Columns["MUNICIPIOINE"]);

                    }
                }
            }
            // Construcción de la cláusula SET
            var setClauses = new List<string>();

            foreach (DataColumn col in originalValues)
            {
                object value = row[col];
                string formatted;

                // Each value is rendered by type: NULL, a quoted string with doubled quotes, a
                // DateTime as 'yyyy-MM-dd HH:mm:ss', a bool as 1 or 0, or the value's ToString for
                // everything else. For example, DEFENDIDOCP "28001" gives DEFENDIDOCP = '28001'.
                if (value == DBNull.Value || value == null)
                    formatted = $"{col.ColumnName} = NULL";
                else if (col.DataType == typeof(string))
                    formatted = $"{col.ColumnName} = '{value.ToString().Replace("'", "''")}'";
                else if (col.DataType == typeof(DateTime))
                    formatted = $"{col.ColumnName} = '{((DateTime)value).ToString("yyyy-MM-dd HH:mm:ss")}'";
                else if (col.DataType == typeof(bool))
                    formatted = $"{col.ColumnName} = {(Convert.ToBoolean(value) ? 1 : 0)}";
                else
                    formatted = $"{col.ColumnName} = {value}"; // para numéricos

                setClauses.Add(formatted);
            }

            // Construcción del SQL
            string sql = $"UPDATE FPETICIONNIESINTERNET SET {string.Join(", ", setClauses)} WHERE CLAVEUNICA = {row["CLAVEUNICA"]}";

            try
            {
                // AcceptChanges runs only after a successful UPDATE, so Original equals Current
                // again and the next edit sends only new changes. On failure the row stays
                // Modified and its pending differences are included in the next save attempt.
                conecta.ExecSql(sql);
                row.AcceptChanges();
                cargatxt(row);
                DevExpress.XtraEditors.XtraMessageBox.Show("Registro actualizado correctamente.", "Información", MessageBoxButtons.OK, MessageBoxIcon.Information);
            }
            catch (Exception ex)
            {
                DevExpress.XtraEditors.XtraMessageBox.Show("Error al actualizar: " + ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error);
            }
        }




        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        /// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
        protected override void Dispose(bool disposing)
        {
            // Disposes the designer component container when called with disposing true, then lets
            // the base form release its own resources.
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

    }
}
