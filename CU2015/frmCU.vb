' Declares the controls and a few private state fields of frmCU, a Windows Forms form built mostly
' from Janus controls; this part of the partial class holds declarations only, with no methods.
' Most input fields are Janus NumericEditBox and UIComboBox controls, each declared alongside a
' plain Label and organised under UIGroupBox containers and UITabPage pages. Text, masked, check,
' radio, integer up-down and button controls cover the remaining inputs and actions. Every control
' field is Friend WithEvents, so handlers in other parts of the partial class can bind to them
' with Handles clauses, and any code in the same assembly can reach the controls directly. The
' private fields at the end hold form state shared across handlers and start at their type
' defaults: False for the Boolean flags and 0 for ProgressivoCU.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCU
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because this field is WithEvents, assigning a different control to it detaches any
    ''' Handles-bound handlers from the old instance and attaches them to the new one. While the
    ''' field is Nothing, no handler fires. The same holds for every WithEvents field below.
    ''' </summary>
    Friend WithEvents txtDB001005 As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents txtDB001004 As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents txtDB001003 As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    ''' <summary>
    ''' The cmb fields share the numeric sequence of the txt fields around them, so txtDB001001 and
    ''' cmbDB001002 are consecutive entries in the same series. Their values come from a combo
    ''' selection rather than from typed numbers.
    ''' </summary>
    Friend WithEvents cmbDB001002 As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents txtDB001001 As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents UiTabPage2 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents UiGroupBox11 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents UiGroupBox15 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents txtDB001068 As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents txtDB001067 As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents txtDB001066 As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents txtDB001065 As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents UiGroupBox14 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents txtDB001064 As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents txtDB001063 As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents txtDB001062 As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents txtDB001061 As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents UiGroupBox13 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents txtDB001058 As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents txtDB001057 As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents txtDB001056 As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents txtDB001055 As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents txtDB001054 As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents txtDB001053 As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents txtDB001052 As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents txtDB001051 As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label58 As System.Windows.Forms.Label
    Friend WithEvents UiGroupBox8 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents UiTabPage3 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents UiTabPage4 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents UiGroupBox17 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents UiTabPage5 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents UiGroupBox18 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents UiTabPage6 As Janus.Windows.UI.Tab.UITabPage
    Friend WithEvents txtDB001082 As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents cmbDB001081 As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents txtDB001080 As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents cmbDB001079 As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents txtDB001078 As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents cmbDB001077 As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents txtDB001076 As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents cmbDB001075 As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents txtDB001074 As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents Label92 As System.Windows.Forms.Label
    Friend WithEvents cmbDB001073 As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents txtDB001072 As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents cmbDB001071 As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents UiGroupBox19 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents UiGroupBox20 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents Label118 As System.Windows.Forms.Label
    Friend WithEvents Label248 As System.Windows.Forms.Label
    ''' <summary>
    ''' The DC-prefixed fields here are plain EditBox controls rather than NumericEditBox, so code
    ''' reads their values as text, not as numbers.
    ''' </summary>
    Friend WithEvents txtDC001016 As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label247 As System.Windows.Forms.Label
    Friend WithEvents txtDC001015 As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents txtAnnotazioni As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents UiGroupBox38 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents chkQuadroH As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents chkQuadroG As Janus.Windows.EditControls.UICheckBox
    ''' <summary>
    ''' This is the one DB-prefixed field declared as a text EditBox instead of a NumericEditBox, so
    ''' its value arrives as a string like the DC fields.
    ''' </summary>
    Friend WithEvents txtDB001116 As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents cmbCASIDIESCLUSIONE As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents Label258 As System.Windows.Forms.Label
    Friend WithEvents UiGroupBox39 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents Label264 As System.Windows.Forms.Label
    Friend WithEvents chkDC001040 As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents Label263 As System.Windows.Forms.Label
    Friend WithEvents txtDC001039 As Janus.Windows.GridEX.EditControls.EditBox
    ''' <summary>
    ''' The MaskedEditBox fields restrict entry to a mask pattern, unlike the free-text EditBox
    ''' fields next to them.
    ''' </summary>
    Friend WithEvents txtDC001037 As Janus.Windows.GridEX.EditControls.MaskedEditBox
    Friend WithEvents Label262 As System.Windows.Forms.Label
    Friend WithEvents txtDC001038 As Janus.Windows.GridEX.EditControls.MaskedEditBox
    Friend WithEvents Label261 As System.Windows.Forms.Label
    Friend WithEvents Label260 As System.Windows.Forms.Label
    Friend WithEvents cmbDC001035 As Janus.Windows.EditControls.UIComboBox
    Friend WithEvents txtDC001036 As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label259 As System.Windows.Forms.Label
    Friend WithEvents cmdQuadroH As Janus.Windows.EditControls.UIButton
    Friend WithEvents cmdQuadroG As Janus.Windows.EditControls.UIButton
    Friend WithEvents OfficeFormAdorner1 As Janus.Windows.Ribbon.OfficeFormAdorner
    Friend WithEvents Label265 As System.Windows.Forms.Label
    Friend WithEvents txtORDINEINTERNO As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents UiGroupBox41 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents cmdNuovoModuloG As Janus.Windows.EditControls.UIButton
    ''' <summary>
    ''' The G and H letters repeat across an integer up-down and two buttons each: udNModuliG goes
    ''' with cmdNuovoModuloG and cmdEliminaModuloG, and the H fields mirror them. Any change to one
    ''' set usually has a counterpart in the other.
    ''' </summary>
    Friend WithEvents udNModuliG As Janus.Windows.GridEX.EditControls.IntegerUpDown
    Friend WithEvents UiGroupBox40 As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents cmdNuovoModuloH As Janus.Windows.EditControls.UIButton
    Friend WithEvents udNModuliH As Janus.Windows.GridEX.EditControls.IntegerUpDown
    Friend WithEvents cmdEliminaModuloG As Janus.Windows.EditControls.UIButton
    Friend WithEvents cmdEliminaModuloH As Janus.Windows.EditControls.UIButton
    Friend WithEvents grpTIPOINVIO As Janus.Windows.EditControls.UIGroupBox
    Friend WithEvents txtPROTOCOLLO As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label266 As System.Windows.Forms.Label
    Friend WithEvents txtPROTOCOLLO_SOST_ANN As Janus.Windows.GridEX.EditControls.NumericEditBox
    Friend WithEvents Label267 As System.Windows.Forms.Label
    ''' <summary>
    ''' The _1 and _2 suffixes name two radio options that share the TipoInvio name, and
    ''' grpTIPOINVIO carries the same name in upper case.
    ''' </summary>
    Friend WithEvents optTipoInvio_2 As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents optTipoInvio_1 As Janus.Windows.EditControls.UIRadioButton

    ''' <summary>
    ''' Modifica is an instance Boolean, so it starts as False each time a new frmCU is created and
    ''' keeps its value only for that form's lifetime.
    ''' </summary>
    Private Modifica As Boolean

    ''' <summary>
    ''' These three Boolean flags also start as False per form instance, so any handler that reads
    ''' one before it is assigned sees False. QuadroH and QuadroG share their letters with the
    ''' chkQuadroH/chkQuadroG check boxes and the cmdQuadroH/cmdQuadroG buttons, but they are
    ''' separate values and do not track the controls' states on their own.
    ''' </summary>
    Private DatoAnomaloDettagli As Boolean
    Private QuadroH As Boolean
    Private QuadroG As Boolean
    ''' <summary>
    ''' ProgressivoCU is a 64-bit Long that starts at 0, so a check made before it is assigned sees
    ''' 0 rather than Nothing.
    ''' </summary>
    Private ProgressivoCU As Long

End Class
