Imports System.IO
Imports CU2015

' Database di prova per i test: un file nuovo in una cartella temporanea, aperto come all'avvio
' del programma (ApriDatabase lo crea da CU2015.sql, poi Conversioni).
Public Module DatabaseDiProva

    ''' <summary>
    ''' Punta l'impostazione CartellaDtb a un file nuovo in una cartella temporanea, chiama
    ''' basAvvio.ApriDatabase e Conversioni, poi toglie l'impostazione: Base resta aperta sul nuovo
    ''' database. Restituisce il percorso del file.
    ''' </summary>
    Public Function NuovoDatabase() As String
        Dim File As String = Path.Combine(Path.GetTempPath(), "CU2015-" & Guid.NewGuid().ToString("N"), "CU2015.mdb")
        Directory.CreateDirectory(Path.GetDirectoryName(File))
        basModulo.Base.Close()
        SaveSetting("CU2015", "Costanti", "CartellaDtb", File)
        Try
            basAvvio.ApriDatabase()
        Finally
            DeleteSetting("CU2015", "Costanti", "CartellaDtb")
        End Try
        basConversioni.Conversioni()
        Return File
    End Function

End Module
