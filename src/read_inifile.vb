Imports System.IO

''' <summary>
''' Reads the .pat patterns and the .COD settings files, both INI text: [section] lines and
''' key=value lines.
''' </summary>
Module read_inifile

    ''' <summary>
    ''' The trimmed value of key in section, both names matched whatever their case, or
    ''' defaultValue when the file, the section or the key is missing.
    ''' </summary>
    Public Function read_ini(ByVal file As String, ByVal section As String, ByVal key As String, ByVal defaultValue As Object) As Object
        Dim inSection As Boolean = False
        Dim line As String
        If Not IO.File.Exists(file) Then Return defaultValue
        For Each line In IO.File.ReadAllLines(file)
            line = line.Trim
            If line.StartsWith("[") And line.EndsWith("]") Then
                inSection = String.Equals(line.Substring(1, line.Length - 2).Trim, section, StringComparison.OrdinalIgnoreCase)
            ElseIf inSection And line.Contains("=") Then
                If String.Equals(line.Substring(0, line.IndexOf("=")).Trim, key, StringComparison.OrdinalIgnoreCase) Then
                    Return line.Substring(line.IndexOf("=") + 1).Trim
                End If
            End If
        Next
        Return defaultValue
    End Function

End Module
