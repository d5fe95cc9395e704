' Stand-in for the pieces of the outside control suite's ribbon (Janus.Windows.Ribbon) that the
' program uses, written from its own callers: a WinForms StatusStrip showing its panel commands;
' the form adorner and the tip component change nothing.
Imports System.ComponentModel
Imports System.Windows.Forms

Namespace Janus.Windows.Ribbon

    Public Enum VisualStyle
        Office2007 = 1
        Office2010
    End Enum

    Public MustInherit Class CommandBase
        Private mVisibile As Boolean = True

        Friend MustOverride ReadOnly Property Elemento() As ToolStripItem

        Public Property Key() As String = ""
        Public Property Name() As String = ""

        Public Property Text() As String
            Get
                Return Elemento.Text
            End Get
            Set(ByVal value As String)
                Elemento.Text = value
            End Set
        End Property

        Public Property ImageKey() As String
            Get
                Return Elemento.ImageKey
            End Get
            Set(ByVal value As String)
                Elemento.ImageKey = value
            End Set
        End Property

        Public Property Visible() As Boolean
            Get
                Return mVisibile
            End Get
            Set(ByVal value As Boolean)
                mVisibile = value
                Elemento.Visible = value
            End Set
        End Property
    End Class

    Public Class LabelCommand
        Inherits CommandBase

        Private ReadOnly mEtichetta As New ToolStripStatusLabel()

        Friend Overrides ReadOnly Property Elemento() As ToolStripItem
            Get
                Return mEtichetta
            End Get
        End Property
    End Class

    ''' <summary>Pannello che ospita un controllo (Control) largo ControlWidth.</summary>
    Public Class ContainerControlCommand
        Inherits CommandBase

        Private ReadOnly mContenitore As New Panel()
        Private ReadOnly mOspite As New ToolStripControlHost(mContenitore) With {.AutoSize = False}
        Private mControllo As Control

        Friend Overrides ReadOnly Property Elemento() As ToolStripItem
            Get
                Return mOspite
            End Get
        End Property

        Public Property Control() As Control
            Get
                Return mControllo
            End Get
            Set(ByVal value As Control)
                mControllo = value
                mContenitore.Controls.Clear()
                mOspite.Height = value.Height
                value.Dock = DockStyle.Fill
                mContenitore.Controls.Add(value)
            End Set
        End Property

        Public Property ControlWidth() As Integer
            Get
                Return mOspite.Width
            End Get
            Set(ByVal value As Integer)
                mOspite.Width = value
            End Set
        End Property
    End Class

    Public Class CommandCollection
        Private ReadOnly mBarra As ToolStrip
        Private ReadOnly mPrimaDi As ToolStripItem

        ' I comandi si aggiungono alla barra prima di primaDi (Nothing = in fondo).
        Friend Sub New(ByVal barra As ToolStrip, ByVal primaDi As ToolStripItem)
            mBarra = barra
            mPrimaDi = primaDi
        End Sub

        Public Sub AddRange(ByVal commands As CommandBase())
            For Each c As CommandBase In commands
                If mPrimaDi Is Nothing Then
                    mBarra.Items.Add(c.Elemento)
                Else
                    mBarra.Items.Insert(mBarra.Items.IndexOf(mPrimaDi), c.Elemento)
                End If
            Next
        End Sub
    End Class

    Public Class SuperTipComponent
        Inherits Component

        Public Property AutoPopDelay() As Integer
        Public Property ImageList() As ImageList
    End Class

    ''' <summary>Barra di stato: i comandi di sinistra, uno spazio elastico, i comandi di destra.</summary>
    Public Class RibbonStatusBar
        Inherits StatusStrip

        Private ReadOnly mSpazio As New ToolStripStatusLabel() With {.Spring = True}
        Private ReadOnly mSinistra As CommandCollection
        Private ReadOnly mDestra As CommandCollection
        Private ReadOnly mSuggerimenti As New SuperTipComponent()

        Public Sub New()
            Items.Add(mSpazio)
            mSinistra = New CommandCollection(Me, mSpazio)
            mDestra = New CommandCollection(Me, Nothing)
        End Sub

        Public Property UseCompatibleTextRendering() As Boolean

        Public ReadOnly Property LeftPanelCommands() As CommandCollection
            Get
                Return mSinistra
            End Get
        End Property

        Public ReadOnly Property RightPanelCommands() As CommandCollection
            Get
                Return mDestra
            End Get
        End Property

        Public ReadOnly Property SuperTipComponent() As SuperTipComponent
            Get
                Return mSuggerimenti
            End Get
        End Property

        Public Property ShowToolTips() As Boolean
            Get
                Return ShowItemToolTips
            End Get
            Set(ByVal value As Boolean)
                ShowItemToolTips = value
            End Set
        End Property
    End Class

    Public Class OfficeFormAdorner
        Inherits Component
        Implements ISupportInitialize

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
        End Sub

        Public Property Form() As Form
        ''' <summary>
        ''' Form and VisualStyle are only stored here. In the suite, the adorner gives the assigned
        ''' form the chosen Office look.
        ''' </summary>
        Public Property VisualStyle() As VisualStyle

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
