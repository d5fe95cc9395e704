' Stand-in for the edit boxes of the outside control suite's grid (Janus.Windows.GridEX.EditControls),
' written from the program's own callers: the WinForms boxes plus the members the program sets.
Imports System.Globalization
Imports System.Windows.Forms

Namespace Janus.Windows.GridEX.EditControls

    Friend Module Allineamento
        ' Center and Far of the suite become the WinForms alignments.
        Function Orizzontale(ByVal a As TextAlignment) As HorizontalAlignment
            If a = TextAlignment.Far Then Return HorizontalAlignment.Right
            If a = TextAlignment.Center Then Return HorizontalAlignment.Center
            Return HorizontalAlignment.Left
        End Function
    End Module

    Public Class EditBox
        Inherits TextBox

        Private mAllineamento As TextAlignment

        Public Property TextAlignment() As TextAlignment
            Get
                Return mAllineamento
            End Get
            Set(ByVal value As TextAlignment)
                mAllineamento = value
                TextAlign = Orizzontale(value)
            End Set
        End Property

        ''' <summary>
        ''' As on the other boxes in this file, VisualStyle is only stored and never changes the
        ''' drawing, which stays that of the WinForms base box, unlike the suite's boxes, where it
        ''' chooses the drawing style.
        ''' </summary>
        Public Property VisualStyle() As VisualStyle
    End Class

    ''' <summary>Casella numerica: Value è il numero scritto, del tipo ValueType (vuota = zero).</summary>
    Public Class NumericEditBox
        Inherits TextBox

        Private mAllineamento As TextAlignment

        Public Property DecimalDigits() As Integer = 2
        Public Property FormatString() As String = ""
        Public Property ValueType() As NumericEditValueType
        Public Property VisualStyle() As VisualStyle

        Public Property TextAlignment() As TextAlignment
            Get
                Return mAllineamento
            End Get
            Set(ByVal value As TextAlignment)
                mAllineamento = value
                TextAlign = Orizzontale(value)
            End Set
        End Property

        Public Property Value() As Object
            Get
                Dim n As Decimal
                Decimal.TryParse(Text, NumberStyles.Number, CultureInfo.CurrentCulture, n)
                Select Case ValueType
                    Case NumericEditValueType.Int32, NumericEditValueType.Integer
                        Return CInt(n)
                    Case NumericEditValueType.Int64
                        Return CLng(n)
                    Case NumericEditValueType.Double
                        Return CDbl(n)
                    Case NumericEditValueType.SingleFloat
                        Return CSng(n)
                    Case Else
                        Return n
                End Select
            End Get
            Set(ByVal value As Object)
                If value Is Nothing OrElse IsDBNull(value) Then
                    Text = ""
                ElseIf FormatString <> "" Then
                    Text = CDec(value).ToString(FormatString)
                Else
                    Text = CDec(value).ToString("N" & DecimalDigits)
                End If
            End Set
        End Property

        ' Uscendo dalla casella il numero scritto si mostra nel suo formato.
        Protected Overrides Sub OnLeave(ByVal e As EventArgs)
            MyBase.OnLeave(e)
            Value = Value
        End Sub
    End Class

    Public Class IntegerUpDown
        Inherits NumericUpDown

        Private mAllineamento As TextAlignment

        Public Shadows Property Value() As Integer
            Get
                Return CInt(MyBase.Value)
            End Get
            Set(ByVal value As Integer)
                MyBase.Value = value
            End Set
        End Property

        Public Shadows Property Maximum() As Integer
            Get
                Return CInt(MyBase.Maximum)
            End Get
            Set(ByVal value As Integer)
                MyBase.Maximum = value
            End Set
        End Property

        Public Shadows Property Minimum() As Integer
            Get
                Return CInt(MyBase.Minimum)
            End Get
            Set(ByVal value As Integer)
                MyBase.Minimum = value
            End Set
        End Property

        Public Property TextAlignment() As TextAlignment
            Get
                Return mAllineamento
            End Get
            Set(ByVal value As TextAlignment)
                mAllineamento = value
                TextAlign = Orizzontale(value)
            End Set
        End Property

        Public Property VisualStyle() As VisualStyle

        ' The value's box ends where the arrows begin (Mono lays it under them, hiding a value on the right).
        Protected Overrides Sub OnLayout(ByVal e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Dim casella As Control = Controls.OfType(Of TextBox)().FirstOrDefault()
            Dim frecce As Control = Controls.Cast(Of Control)().FirstOrDefault(Function(c) Not TypeOf c Is TextBox)
            If casella IsNot Nothing AndAlso frecce IsNot Nothing Then casella.Width = frecce.Left - casella.Left
        End Sub
    End Class

    Public Class MaskedEditBox
        Inherits MaskedTextBox

        Private mAllineamento As TextAlignment

        Public Property Numeric() As Boolean
        Public Property VisualStyle() As VisualStyle

        Public Property TextAlignment() As TextAlignment
            Get
                Return mAllineamento
            End Get
            Set(ByVal value As TextAlignment)
                mAllineamento = value
                TextAlign = Orizzontale(value)
            End Set
        End Property

        ' Una casella in cui non è scritta nessuna cifra vale "" (non i soli separatori della maschera).
        Public Overrides Property Text() As String
            Get
                If Mask <> "" AndAlso MaskedTextProvider.AssignedEditPositionCount = 0 Then Return ""
                Return MyBase.Text
            End Get
            Set(ByVal value As String)
                MyBase.Text = If(value, "")
            End Set
        End Property
    End Class

End Namespace
