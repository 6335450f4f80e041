' Stand-in for part of the maker's shared library TSSFL (not served by any registry): the INI
' reader and the string test the program calls.

Namespace TSSFL.Utility

    Public Class TFile
        ''' <summary>The value of key in [section] of an INI file; "" when there is none.</summary>
        Public Shared Function ReadIni(file As String, section As String, key As String) As String
            If Not IO.File.Exists(file) Then Return ""
            Dim inSection As Boolean = False
            For Each raw As String In IO.File.ReadAllLines(file)
                Dim line As String = raw.Trim()
                If line.StartsWith("[") AndAlso line.EndsWith("]") Then
                    inSection = String.Equals(line.Substring(1, line.Length - 2).Trim(), section, StringComparison.OrdinalIgnoreCase)
                ElseIf inSection AndAlso line.Contains("=") AndAlso Not line.StartsWith(";") Then
                    Dim eq As Integer = line.IndexOf("="c)
                    If String.Equals(line.Substring(0, eq).Trim(), key, StringComparison.OrdinalIgnoreCase) Then Return line.Substring(eq + 1).Trim()
                End If
            Next
            Return ""
        End Function
    End Class

    Public Module General
        ''' <summary>True when value equals one of the candidates.</summary>
        Public Function InStrings(value As String, ParamArray candidates() As String) As Boolean
            Return Array.IndexOf(candidates, value) >= 0
        End Function
    End Module

End Namespace
