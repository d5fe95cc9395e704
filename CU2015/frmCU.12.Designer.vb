Partial Class frmCU
    Inherits System.Windows.Forms.Form

    Friend WithEvents tabCertificazione As Janus.Windows.UI.Tab.UITab
    Friend WithEvents tabPercipiente As Janus.Windows.UI.Tab.UITabPage
#Region "Sezione G"
    Friend WithEvents tabG As Janus.Windows.UI.Tab.UITabPage
#End Region
#Region "Sezione H"
    Friend WithEvents tabH As Janus.Windows.UI.Tab.UITabPage
#End Region
    Friend WithEvents cmdCancel As Janus.Windows.EditControls.UIButton
    Friend WithEvents cmdOK As Janus.Windows.EditControls.UIButton
#Region "Dati Percipiente"
    Friend WithEvents UiGroupBox3 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents cmbCATECORIEPARTICOLARI As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtPRNASCITA As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtCOMUNENASCITA As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtDATANASCITA As Janus.Windows.GridEX.EditControls.MaskedEditBox
    Friend WithEvents cmbSESSO As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtNOME As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtCOGNOME As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents txtCF As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
#End Region
    Friend WithEvents UiGroupBox5 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents cmbECODICESTATO As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtEINDIRIZZO As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents txtELOCALITA As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtECF As Janus.Windows.GridEX.EditControls.EditBox

    Friend WithEvents UiGroupBox4 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtRCF As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents UiGroupBox2 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtCODICECOMUNE2015 As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtPR2015 As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtCOMUNE2015 As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents UiGroupBox1 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtCODICECOMUNE2014 As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtPR2014 As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtCOMUNE2014 As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents cmbEVENTIECCEZ As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents UiGroupBox12 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents cmbAU001006 As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents cmbAU001001 As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents txtAU001023 As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents txtAU001022 As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents txtAU001021 As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents txtAU001020 As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents txtAU001019 As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents txtAU001018 As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents txtAU001017 As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents txtAU001016 As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents txtAU001015 As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label80 As System.Windows.Forms.Label

End Class
