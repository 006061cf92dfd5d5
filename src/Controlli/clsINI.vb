Namespace Global.Controlli

    ''' <summary>
    ''' Reads and writes keys of an ini file ([section] lines, then key=value lines) in managed
    ''' code. Section and key names are compared without regard to case.
    ''' </summary>
    Public Module clsINI

        ''' <summary>
        ''' Returns the value of key in section, or def when the file, the section or the key is
        ''' missing.
        ''' </summary>
        Public Function INI_LEGGI(ByVal file As String, ByVal section As String, ByVal key As String, ByVal def As String) As String
            If Not IO.File.Exists(file) Then Return def
            Dim inSection As Boolean = False
            For Each riga As String In IO.File.ReadAllLines(file)
                Dim r As String = riga.Trim()
                If NomeSezione(r) IsNot Nothing Then
                    inSection = String.Equals(NomeSezione(r), section, StringComparison.OrdinalIgnoreCase)
                ElseIf inSection AndAlso HaChiave(r, key) Then
                    Return r.Substring(r.IndexOf("=") + 1).Trim()
                End If
            Next
            Return def
        End Function

        ''' <summary>
        ''' Writes key=value in section, replacing the key if it is there and keeping every other
        ''' line. The file, its folder and the section are created when missing.
        ''' </summary>
        Public Sub INI_SCRIVI(ByVal file As String, ByVal section As String, ByVal key As String, ByVal value As String)
            Dim cartella As String = IO.Path.GetDirectoryName(IO.Path.GetFullPath(file))
            If Not IO.Directory.Exists(cartella) Then IO.Directory.CreateDirectory(cartella)
            Dim righe As New List(Of String)
            If IO.File.Exists(file) Then righe.AddRange(IO.File.ReadAllLines(file))

            Dim nuova As String = key & "=" & value
            Dim inSection As Boolean = False
            ' Index after the last line of the section, where a new key goes.
            Dim fineSezione As Integer = -1
            For i As Integer = 0 To righe.Count - 1
                Dim r As String = righe(i).Trim()
                If NomeSezione(r) IsNot Nothing Then
                    inSection = String.Equals(NomeSezione(r), section, StringComparison.OrdinalIgnoreCase)
                    If inSection Then fineSezione = i + 1
                ElseIf inSection Then
                    If HaChiave(r, key) Then
                        righe(i) = nuova
                        IO.File.WriteAllLines(file, righe)
                        Return
                    End If
                    If r <> "" Then fineSezione = i + 1
                End If
            Next

            If fineSezione < 0 Then
                righe.Add("[" & section & "]")
                righe.Add(nuova)
            Else
                righe.Insert(fineSezione, nuova)
            End If
            IO.File.WriteAllLines(file, righe)
        End Sub

        ''' <summary>The section name of a trimmed "[name]" line, or Nothing for any other line.</summary>
        Private Function NomeSezione(ByVal r As String) As String
            If r.StartsWith("[") AndAlso r.EndsWith("]") Then Return r.Substring(1, r.Length - 2).Trim()
            Return Nothing
        End Function

        ''' <summary>True when the trimmed line r is "key=..." (any case).</summary>
        Private Function HaChiave(ByVal r As String, ByVal key As String) As Boolean
            Return r.Contains("=") AndAlso String.Equals(r.Substring(0, r.IndexOf("=")).Trim(), key, StringComparison.OrdinalIgnoreCase)
        End Function

    End Module

End Namespace
