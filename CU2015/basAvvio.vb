' The tests (tests/CU2015.Tests) reach the program's modules and forms' controls.
<Assembly: System.Runtime.CompilerServices.InternalsVisibleTo("CU2015.Tests")>

Module basAvvio
    ''' <summary>
    ''' Opens Base on the database file named by the CartellaDtb setting (CU2015.mdb beside the
    ''' program unless the setting says otherwise). A missing file is created from the schema
    ''' CU2015.sql shipped beside the program, whose statements end with ";" at the end of a line.
    ''' </summary>
    Public Sub ApriDatabase()
        Dim Nuovo As Boolean

        CartellaDtb = GetSetting("CU2015", "Costanti", "CartellaDtb", strAppPath & "CU2015.mdb")
        Nuovo = Not System.IO.File.Exists(CartellaDtb)

        Base.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & CartellaDtb & ";"
        Base.Open()
        If Nuovo Then
            For Each Istruzione As String In System.Text.RegularExpressions.Regex.Split(System.IO.File.ReadAllText(strAppPath & "CU2015.sql"), ";\s*$", System.Text.RegularExpressions.RegexOptions.Multiline)
                If Trim(Istruzione) <> "" Then Base.Execute(Istruzione)
            Next
        End If
        ConnessioneVista = Base.ConnectionString
    End Sub
End Module
