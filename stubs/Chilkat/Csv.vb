' Stand-in for the outside CSV component's Csv class (Chilkat.Csv), written from the program's
' callers (frmImportaCSV): it reads a ';'-separated text file, optionally taking the first line as
' column names, and hands out its cells by row and column.
Imports System.IO
Imports System.Text

Namespace Chilkat

    Public Class Csv
        Private Righe As New List(Of String())

        ''' <summary>True: the first line holds the column names and is not a data row.</summary>
        Public Property HasColumnNames As Boolean

        ''' <summary>Why the last LoadFile failed.</summary>
        Public Property LastErrorText As String = ""

        ''' <summary>Reads the file; False with LastErrorText set when it cannot be read.</summary>
        Public Function LoadFile(ByVal path As String) As Boolean
            Righe.Clear()
            Try
                For Each Linea As String In File.ReadAllLines(path, Encoding.UTF8)
                    If Linea.Trim() <> "" Then Righe.Add(Dividi(Linea))
                Next
            Catch ex As Exception
                LastErrorText = ex.Message
                Return False
            End Try
            Return True
        End Function

        ''' <summary>Data rows, without the column names line.</summary>
        Public ReadOnly Property NumRows As Integer
            Get
                Return Math.Max(0, Righe.Count - If(HasColumnNames, 1, 0))
            End Get
        End Property

        ''' <summary>Columns of the first line.</summary>
        Public ReadOnly Property NumColumns As Integer
            Get
                Return If(Righe.Count = 0, 0, Righe(0).Length)
            End Get
        End Property

        ''' <summary>The cell's text; "" outside the file.</summary>
        Public Function GetCell(ByVal row As Integer, ByVal col As Integer) As String
            Dim Indice As Integer = row + If(HasColumnNames, 1, 0)
            If row < 0 OrElse col < 0 OrElse Indice >= Righe.Count OrElse col >= Righe(Indice).Length Then Return ""
            Return Righe(Indice)(col)
        End Function

        ' Splits one line at ';' outside double quotes; "" inside quotes is one quote.
        Private Shared Function Dividi(ByVal Linea As String) As String()
            Dim Celle As New List(Of String)
            Dim Cella As New StringBuilder
            Dim TraVirgolette As Boolean = False
            Dim i As Integer = 0
            While i < Linea.Length
                Dim c As Char = Linea(i)
                If c = """"c Then
                    If TraVirgolette AndAlso i + 1 < Linea.Length AndAlso Linea(i + 1) = """"c Then
                        Cella.Append(c)
                        i += 1
                    Else
                        TraVirgolette = Not TraVirgolette
                    End If
                ElseIf c = ";"c AndAlso Not TraVirgolette Then
                    Celle.Add(Cella.ToString())
                    Cella.Clear()
                Else
                    Cella.Append(c)
                End If
                i += 1
            End While
            Celle.Add(Cella.ToString())
            Return Celle.ToArray()
        End Function
    End Class

End Namespace
