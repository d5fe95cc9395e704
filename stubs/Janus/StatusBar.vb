' Stand-in for the status bar of the outside control suite (Janus.Windows.UI.StatusBar), written from
' the program's own callers: a WinForms StatusStrip whose panels are labels or a progress bar.
Imports System.Drawing
Imports System.Windows.Forms

Namespace Janus.Windows.UI.StatusBar

    ' 0 = a panel that shows its text.
    Public Enum StatusBarPanelType
        ProgressBar = 1
    End Enum

    Public Class UIStatusBarPanel
        Private mElemento As ToolStripItem
        Private mAutoSize As StatusBarPanelAutoSize = StatusBarPanelAutoSize.None
        Private mTesto As String = ""
        Private mVisibile As Boolean = True
        Private mLarghezza As Integer = 100
        Private mMinimo As Integer
        Private mMassimo As Integer = 100
        Private mValore As Integer

        Public Property BorderColor() As Color
        Public Property Key() As String = ""
        Public Property PanelType() As StatusBarPanelType

        Public Property AutoSize() As StatusBarPanelAutoSize
            Get
                Return mAutoSize
            End Get
            Set(ByVal value As StatusBarPanelAutoSize)
                mAutoSize = value
                Dim etichetta = TryCast(mElemento, ToolStripStatusLabel)
                If etichetta IsNot Nothing Then
                    etichetta.Spring = (value = StatusBarPanelAutoSize.Spring)
                    etichetta.AutoSize = (value = StatusBarPanelAutoSize.Contents)
                End If
            End Set
        End Property

        Public Property Text() As String
            Get
                Return mTesto
            End Get
            Set(ByVal value As String)
                mTesto = value
                If TypeOf mElemento Is ToolStripStatusLabel Then mElemento.Text = value
            End Set
        End Property

        Public Property Visible() As Boolean
            Get
                Return mVisibile
            End Get
            Set(ByVal value As Boolean)
                mVisibile = value
                If mElemento IsNot Nothing Then mElemento.Visible = value
            End Set
        End Property

        Public Property Width() As Integer
            Get
                Return mLarghezza
            End Get
            Set(ByVal value As Integer)
                mLarghezza = value
                If mElemento IsNot Nothing Then mElemento.Width = value
            End Set
        End Property

        Public Property ProgressBarMinValue() As Integer
            Get
                Return mMinimo
            End Get
            Set(ByVal value As Integer)
                mMinimo = value
                If TypeOf mElemento Is ToolStripProgressBar Then CType(mElemento, ToolStripProgressBar).Minimum = value
            End Set
        End Property

        Public Property ProgressBarMaxValue() As Integer
            Get
                Return mMassimo
            End Get
            Set(ByVal value As Integer)
                mMassimo = value
                If TypeOf mElemento Is ToolStripProgressBar Then CType(mElemento, ToolStripProgressBar).Maximum = value
            End Set
        End Property

        Public Property ProgressBarValue() As Integer
            Get
                Return mValore
            End Get
            Set(ByVal value As Integer)
                mValore = value
                If TypeOf mElemento Is ToolStripProgressBar Then CType(mElemento, ToolStripProgressBar).Value = value
            End Set
        End Property

        ' Crea l'elemento della barra che mostra il pannello, con i valori già impostati.
        Friend Function Crea() As ToolStripItem
            If PanelType = StatusBarPanelType.ProgressBar Then
                mElemento = New ToolStripProgressBar()
            Else
                mElemento = New ToolStripStatusLabel() With {.TextAlign = ContentAlignment.MiddleLeft}
            End If
            AutoSize = mAutoSize
            Width = mLarghezza
            Text = mTesto
            Visible = mVisibile
            ProgressBarMinValue = mMinimo
            ProgressBarMaxValue = mMassimo
            ProgressBarValue = mValore
            Return mElemento
        End Function
    End Class

    Public Class UIStatusBarPanelCollection
        Private ReadOnly mBarra As UIStatusBar
        Private ReadOnly mPannelli As New List(Of UIStatusBarPanel)

        Friend Sub New(ByVal barra As UIStatusBar)
            mBarra = barra
        End Sub

        Public Sub AddRange(ByVal panels As UIStatusBarPanel())
            For Each p As UIStatusBarPanel In panels
                mPannelli.Add(p)
                mBarra.Items.Add(p.Crea())
            Next
        End Sub

        Default Public ReadOnly Property Item(ByVal index As Integer) As UIStatusBarPanel
            Get
                Return mPannelli(index)
            End Get
        End Property
    End Class

    Public Class UIStatusBar
        Inherits StatusStrip

        Private ReadOnly mPannelli As UIStatusBarPanelCollection

        Public Sub New()
            mPannelli = New UIStatusBarPanelCollection(Me)
        End Sub

        ''' <summary>
        ''' VisualStyle is only stored in this stub, and nothing reads it. In the suite's status
        ''' bar, it sets how the bar is drawn.
        ''' </summary>
        Public Property VisualStyle() As UI.VisualStyle

        Public ReadOnly Property Panels() As UIStatusBarPanelCollection
            Get
                Return mPannelli
            End Get
        End Property
    End Class

End Namespace
