' Declares part of a Windows Forms form: designer-held controls and command-bar commands, a
' constructor that builds the interface, a Dispose override that releases the component container,
' and form-level state. That state is a set of OLE DB data adapters, each declared next to a
' DataSet with the same suffix, plus flags and a counter shared by the form's other members.
Imports Janus.Windows.UI.CommandBars
Imports CU2015.Utility
Imports ADODB
Imports Chilkat
Imports Microsoft.VisualBasic
Imports System
Imports System.Data
Imports System.Data.OleDb
Imports System.Math
Imports System.Drawing.Printing
Imports System.Drawing
Imports Janus.Windows.GridEX
Imports CU2015.DllStampa

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmModello
    Inherits System.Windows.Forms.Form

#Region " Codice generato da Progettazione Windows Form "
    Friend WithEvents txtFIRMAST As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtFIRMASTINT As Janus.Windows.GridEX.EditControls.EditBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents FolderBrowserDialogCartellaSingoliFile As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents Separator7 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents cmdStampaSingoloModello1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents OpenFileDialog As System.Windows.Forms.OpenFileDialog
    Friend WithEvents cmdRichiamaD1 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents cmdRichiamaD2 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents cmdRichiamaD As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents lblDATACREAZIONEMOD As System.Windows.Forms.Label
    Friend WithEvents cmdRichiamaD3 As Janus.Windows.UI.CommandBars.UICommand
    Friend WithEvents chkAttivaFiltro As Janus.Windows.EditControls.UICheckBox
    Friend WithEvents optTIPO_IMPEGNO_2 As Janus.Windows.EditControls.UIRadioButton
    Friend WithEvents optTIPO_IMPEGNO_1 As Janus.Windows.EditControls.UIRadioButton

    ''' <summary>
    ''' The control fields above have no initializers, so they stay Nothing until
    ''' InitializeComponent runs.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue il Dispose della pulizia su elenco componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the container throws.
        Try
            ' The container is released only on an explicit Dispose (disposing True), not on the
            ' finalizer path.
            If disposing Then
                ' The guard avoids a null reference when no container was ever assigned.
                If Not (components Is Nothing) Then
                    components.Dispose()
                End If
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

#End Region
#Region "Dichiarazioni"
    Dim TipoModello As String
    Dim ControllaUscita As Boolean = True
    Dim InviaFile As Boolean = False
    Dim ControlloFormaleScrittoLog As Boolean = False 'si setta a true per non scrivere nel log del programma
    ''' <summary>
    ''' The adapters and DataSets are Public and created at construction, so other code can fill
    ''' them; an adapter has no commands until they are set.
    ''' </summary>
    Public daD As New OleDb.OleDbDataAdapter
    Public dsD As New DataSet
    Public daG1 As New OleDb.OleDbDataAdapter
    Public dsG1 As New DataSet
    Public daG2 As New OleDb.OleDbDataAdapter
    Public dsG2 As New DataSet

    Public daH As New OleDb.OleDbDataAdapter
    Public dsH As New DataSet
    Private QH As Boolean
    Private QG As Boolean
    Private NPROG As Long
#End Region


End Class
