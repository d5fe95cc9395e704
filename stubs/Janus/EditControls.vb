' Stand-in for the edit controls of the outside control suite (Janus.Windows.EditControls),
' written from the program's own callers: the WinForms controls plus the members the program uses.
Imports System.ComponentModel
Imports System.Windows.Forms
Imports Microsoft.VisualBasic.CompilerServices

Namespace Janus.Windows.EditControls

    ' 0 = the ordinary box whose text can be typed.
    Public Enum ComboStyle
        DropDownList = 2
    End Enum

    Public Enum TextAlignment
        Center = 1
    End Enum

    Public Class ComboItemFormatStyle
        Public Property Alpha() As Integer
    End Class

    Public Class UIButton
        Inherits Button

        Private mSuggerimento As ToolTip
        Private mTestoSuggerimento As String = ""

        ''' <summary>
        ''' VisualStyle is only stored, so the button keeps the plain WinForms Button look, unlike
        ''' the Janus suite, where it chooses the drawing style.
        ''' </summary>
        Public Property VisualStyle() As UI.VisualStyle

        Public Property ToolTipText() As String
            Get
                Return mTestoSuggerimento
            End Get
            Set(ByVal value As String)
                mTestoSuggerimento = value
                If mSuggerimento Is Nothing Then mSuggerimento = New ToolTip()
                mSuggerimento.SetToolTip(Me, value)
            End Set
        End Property

        ' Mono draws no caption taller than the button less 9 pixels: the button writes it then.
        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Type.GetType("Mono.Runtime") Is Nothing OrElse ClientSize.Height - Padding.Vertical - 9 >= Font.Height Then Return
            Using formato As New Drawing.StringFormat With {.Alignment = Drawing.StringAlignment.Center, .LineAlignment = Drawing.StringAlignment.Center,
                                                            .HotkeyPrefix = Drawing.Text.HotkeyPrefix.Hide}
                e.Graphics.DrawString(Text, Font, If(Enabled, Drawing.SystemBrushes.ControlText, Drawing.SystemBrushes.GrayText), ClientRectangle, formato)
            End Using
        End Sub
    End Class

    Public Class UICheckBox
        Inherits CheckBox

        Public Property VisualStyle() As UI.VisualStyle
    End Class

    Public Class UIRadioButton
        Inherits RadioButton

        Public Property VisualStyle() As UI.VisualStyle
    End Class

    Public Class UIGroupBox
        Inherits GroupBox
        Implements ISupportInitialize

        ''' <summary>
        ''' TextAlignment is only stored, so the caption stays where GroupBox draws it, at the top
        ''' left, whatever the value. VisualStyle here is likewise never read.
        ''' </summary>
        Public Property TextAlignment() As TextAlignment
        Public Property VisualStyle() As UI.Dock.PanelVisualStyle

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

    Public Class UIComboBoxItem
        Private ReadOnly mFormato As New ComboItemFormatStyle()

        Public Property Text() As String = ""
        Public Property Value() As Object
        Public Property IsSeparator() As Boolean

        Public ReadOnly Property FormatStyle() As ComboItemFormatStyle
            Get
                Return mFormato
            End Get
        End Property

        Public Overrides Function ToString() As String
            Return Text
        End Function
    End Class

    Public Class UIComboBoxItemCollection
        Private ReadOnly mCombo As ComboBox

        Friend Sub New(ByVal combo As ComboBox)
            mCombo = combo
        End Sub

        Public Sub Add(ByVal text As String, ByVal value As Object)
            mCombo.Items.Add(New UIComboBoxItem() With {.Text = text, .Value = value})
        End Sub

        Public Sub AddRange(ByVal items As UIComboBoxItem())
            mCombo.Items.AddRange(items)
        End Sub

        Public Sub Clear()
            mCombo.Items.Clear()
        End Sub

        Public ReadOnly Property Count() As Integer
            Get
                Return mCombo.Items.Count
            End Get
        End Property
    End Class

    ''' <summary>Casella a discesa le cui voci hanno un testo e un valore (SelectedValue).</summary>
    Public Class UIComboBox
        Inherits ComboBox

        Private ReadOnly mVoci As UIComboBoxItemCollection
        Private mStile As ComboStyle

        Public Sub New()
            mVoci = New UIComboBoxItemCollection(Me)
        End Sub

        Public Property VisualStyle() As UI.VisualStyle

        Public Shadows ReadOnly Property Items() As UIComboBoxItemCollection
            Get
                Return mVoci
            End Get
        End Property

        Public Property ComboStyle() As ComboStyle
            Get
                Return mStile
            End Get
            Set(ByVal value As ComboStyle)
                mStile = value
                DropDownStyle = If(value = ComboStyle.DropDownList, ComboBoxStyle.DropDownList, ComboBoxStyle.DropDown)
            End Set
        End Property

        ' Il valore si cerca tra le voci come lo confronta l'operatore = di VB ("1", 1 e CShort(1) sono uguali).
        Public Shadows Property SelectedValue() As Object
            Get
                If SelectedIndex < 0 Then Return Nothing
                Return CType(MyBase.Items(SelectedIndex), UIComboBoxItem).Value
            End Get
            Set(ByVal value As Object)
                For i As Integer = 0 To MyBase.Items.Count - 1
                    If Uguali(CType(MyBase.Items(i), UIComboBoxItem).Value, value) Then
                        SelectedIndex = i
                        Exit Property
                    End If
                Next
                SelectedIndex = -1
            End Set
        End Property

        Private Shared Function Uguali(ByVal a As Object, ByVal b As Object) As Boolean
            If a Is Nothing OrElse b Is Nothing OrElse IsDBNull(a) OrElse IsDBNull(b) Then Return False
            Try
                Return Operators.ConditionalCompareObjectEqual(a, b, False)
            Catch ex As InvalidCastException
                Return False
            End Try
        End Function
    End Class

End Namespace
