Namespace Delegacionesv2
Partial Class FormAsignaNIE
    Inherits Delegacionesv2.Formbase

    Friend WithEvents Tribunal As Global.System.Windows.Forms.TextBox
    Friend WithEvents txtautos As Global.System.Windows.Forms.MaskedTextBox
    Friend WithEvents txtnig As Global.System.Windows.Forms.MaskedTextBox
    Friend WithEvents Label30 As Global.System.Windows.Forms.Label
    Friend WithEvents Label29 As Global.System.Windows.Forms.Label
    Friend WithEvents TextNumproced As Global.System.Windows.Forms.TextBox
    Friend WithEvents Label28 As Global.System.Windows.Forms.Label
    Friend WithEvents Label24 As Global.System.Windows.Forms.Label
    Friend WithEvents TextProced As Global.System.Windows.Forms.TextBox
    Friend WithEvents TextFechaejec As Global.System.Windows.Forms.TextBox
    Friend WithEvents Ejec As Global.System.Windows.Forms.CheckBox
    Friend WithEvents Label27 As Global.System.Windows.Forms.Label
    Friend WithEvents Label26 As Global.System.Windows.Forms.Label
    Friend WithEvents Textletrado As Global.System.Windows.Forms.TextBox
    Friend WithEvents Label25 As Global.System.Windows.Forms.Label
    Friend WithEvents Label23 As Global.System.Windows.Forms.Label
    Friend WithEvents TextSitu As Global.System.Windows.Forms.TextBox
    Friend WithEvents Texttribu As Global.System.Windows.Forms.TextBox
    Friend WithEvents Label1 As Global.System.Windows.Forms.Label
    Friend WithEvents Label21 As Global.System.Windows.Forms.Label
    Friend WithEvents TextObserva As Global.System.Windows.Forms.TextBox
    Friend WithEvents BtnDni2 As CTSkinet.CTSkinetButton
    Friend WithEvents BtnSolicitud As CTSkinet.CTSkinetButton
    Friend WithEvents BtnOtros As CTSkinet.CTSkinetButton
    Friend WithEvents BtnSetencia As CTSkinet.CTSkinetButton
    Friend WithEvents BtnDNI1 As CTSkinet.CTSkinetButton
    Friend WithEvents RadioGroup1 As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents RadioGroup2 As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents RadioGroup3 As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents BtnNuevoReg As CTSkinet.CTSkinetButton
    Friend WithEvents BtnPetNIE As CTSkinet.CTSkinetButton
    Friend WithEvents DataLocal As Delegacionesv2.DataLocal
    Friend WithEvents FPAISISOBindingSource As Global.System.Windows.Forms.BindingSource
    Friend WithEvents FPAIS_ISOTableAdapter As Delegacionesv2.DataLocalTableAdapters.FPAIS_ISOTableAdapter
    Friend WithEvents FECIVILBindingSource As Global.System.Windows.Forms.BindingSource
    Friend WithEvents FECIVILTableAdapter As Delegacionesv2.DataLocalTableAdapters.FECIVILTableAdapter
    Friend WithEvents FREGIMENECOBindingSource As Global.System.Windows.Forms.BindingSource
    Friend WithEvents FREGIMENECOTableAdapter As Delegacionesv2.DataLocalTableAdapters.FREGIMENECOTableAdapter
    Friend WithEvents FprestacionesBindingSource As Global.System.Windows.Forms.BindingSource
    Friend WithEvents FprestacionesTableAdapter As Delegacionesv2.DataLocalTableAdapters.FprestacionesTableAdapter
    Friend WithEvents lbldniper As Global.System.Windows.Forms.Label
    Friend WithEvents lbldeleg As DevExpress.XtraEditors.LabelControl
    Friend WithEvents TDNIBindingSource As Global.System.Windows.Forms.BindingSource
    Friend WithEvents TDNITableAdapter As Delegacionesv2.DataLocalTableAdapters.TDNITableAdapter
    Friend WithEvents RadioGroup4 As DevExpress.XtraEditors.RadioGroup
    Friend WithEvents FTipoViaBindingSource As Global.System.Windows.Forms.BindingSource
    Friend WithEvents FTipoViaTableAdapter As Delegacionesv2.DataLocalTableAdapters.FTipoViaTableAdapter
    Friend WithEvents DelegacionesDataSet As Delegacionesv2.DelegacionesDataSet
    Friend WithEvents FPAISISOBindingSource1 As Global.System.Windows.Forms.BindingSource
    Friend WithEvents FPAIS_ISOTableAdapter1 As Delegacionesv2.DelegacionesDataSetTableAdapters.FPAIS_ISOTableAdapter
    Friend WithEvents TextObservaPDF As Global.System.Windows.Forms.TextBox
    Friend WithEvents Label39 As Global.System.Windows.Forms.Label
    Friend WithEvents TXTPiso As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TXTEscalera As DevExpress.XtraEditors.TextEdit
    Friend WithEvents TXTPuerta As Global.System.Windows.Forms.TextBox
    Friend WithEvents Label36 As Global.System.Windows.Forms.Label
    Friend WithEvents Label35 As Global.System.Windows.Forms.Label
    Friend WithEvents Label34 As Global.System.Windows.Forms.Label
    Friend WithEvents TXTLetra As Global.System.Windows.Forms.TextBox
    Friend WithEvents Label33 As Global.System.Windows.Forms.Label
    Friend WithEvents TXTnumcalle As Global.System.Windows.Forms.TextBox
    Friend WithEvents Label32 As Global.System.Windows.Forms.Label

    Public WriteOnly Property Resultado As String
        Set(ByVal value As String)
            xResultado = value
        End Set
    End Property
End Class
End Namespace
