''' <summary>
''' Loads the about text from the current language file when the form opens, after checking that all
''' three language files exist.
''' </summary>
Public Class about


    Private Sub about_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' If any file is missing, the load stops and the about text is left unchanged.
        If Not My.Computer.FileSystem.FileExists(CurDir() & "\lang\pol.lang") Or Not My.Computer.FileSystem.FileExists(CurDir() & "\lang\eng.lang") Or Not My.Computer.FileSystem.FileExists(CurDir() & "\lang\swe.lang") Then
            MsgBox("Could not find language files.")
            Exit Sub
        End If
        Dim aboutConf As New CFLib.AppConfig
        Try
            ' The file name comes from Form1.curLang; for example, "eng" reads lang\eng.lang.
            aboutConf.readFile(CurDir() & "\lang\" & Form1.curLang & ".lang")
            txtAbout.Text = aboutConf.getValue("about_text")
        Catch
            MsgBox("Could not read lang file")
        End Try
    End Sub
End Class
