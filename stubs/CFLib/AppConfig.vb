' Stand-in for CFLib.AppConfig, from its maker's library CFLib, which no registry serves.
' Only what 3D Merge calls: readFile reads the key=value lines of a file, getValue gives a value.
Public Class AppConfig

    Private values As New Dictionary(Of String, String)

    Public Sub readFile(ByVal path As String)
        For Each line As String In File.ReadAllLines(path)
            Dim eq As Integer = line.IndexOf("="c)
            If eq > 0 Then values(line.Substring(0, eq)) = line.Substring(eq + 1)
        Next
    End Sub

    ' Throws KeyNotFoundException for a key that was not read.
    Public Function getValue(ByVal key As String) As String
        Return values(key)
    End Function

End Class
