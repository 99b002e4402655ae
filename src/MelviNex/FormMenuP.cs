/*
 * Builds the main menu as a column of buttons. Each button creates a new form carrying the user's
 * dni and delegation, and shows it modeless.
 */
using System;
using System.Drawing;
using System.Windows.Forms;
using DevExpress.XtraEditors;

namespace MelviNex
{
    public class FormMenuP : XtraForm
    {
        public FormMenuP(string dni, string delegacion)
        {
            Text = "Menú - Delegación " + delegacion;
            StartPosition = FormStartPosition.CenterScreen;
            ClientSize = new Size(340, 400);
            Opcion("Alta de NIE", () => new FormNies("Alta", dni, delegacion));
            Opcion("Consulta de NIE", () => new FormNies("Lectura", dni, delegacion));
            Opcion("Designaciones", () => new FormDesigna(dni, delegacion));
            Opcion("Listas de guardias", () => new FormListasGuardias(dni, delegacion));
            // These forms receive dni and delegation through the Text of their labels, not through
            // constructor arguments.
            Opcion("Listas de guardias (todas)", () => { ListasGuardiasTodos f = new ListasGuardiasTodos(); f.lblDni.Text = dni; f.LblDelege.Text = delegacion; return f; });
            Opcion("Letrados por partido", () => new FormListasLetradosPartido(dni, delegacion));
            Opcion("Listas por trimestre", () => { FormListasTrimestre f = new FormListasTrimestre(); f.lblDni.Text = dni; f.LblDelege.Text = delegacion; return f; });
            Opcion("Colegiados", () => { FormColegiadosBusca f = new FormColegiadosBusca(); f.lbldniper.Text = dni; f.lbldeleg.Text = delegacion; return f; });
            Opcion("Peticiones de NIE por internet", () => new PeticionesNIEInternet(dni, delegacion));
            // Closing the menu ends the whole program, including any forms that are still open.
            FormClosed += (sender, e) => Application.Exit();
        }

        private void Opcion(string texto, Func<Form> crear)
        {
            SimpleButton boton = new SimpleButton();
            boton.Text = texto;
            // Before the add, Controls.Count equals the button's index, so buttons sit 42 pixels
            // apart and the third one starts at y 100.
            boton.Location = new Point(20, 16 + Controls.Count * 42);
            boton.Size = new Size(300, 34);
            // crear runs on every click, so each click opens a fresh form.
            boton.Click += (sender, e) => crear().Show();
            Controls.Add(boton);
        }
    }
}
