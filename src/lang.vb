Module lang

    ''' <summary>
    ''' Sets the main window's texts from lang\code.lang, where each key is the name of the control
    ''' or menu item. The texts change only when every one of them could be read.
    ''' </summary>
    Public Sub changeLang(ByVal code As String)
        If Not My.Computer.FileSystem.FileExists(CurDir() & "\lang\" & code & ".lang") Then
            MsgBox("Could not find language files.")
            Exit Sub
        End If
        Dim items() As Object = {Form1.lblLeft, Form1.lblRight, Form1.lblMode, Form1.btnFull, Form1.btnSave, _
            Form1.toolFile, Form1.toolNew, Form1.toolSave, Form1.toolExit, Form1.toolEdit, Form1.toolMode, _
            Form1.toolFull, Form1.toolHelpMain, Form1.toolLang, Form1.toolHelp, Form1.toolAbout}
        Dim texts(items.Length - 1) As String
        Dim langConf As New CFLib.AppConfig
        Try
            langConf.readFile(CurDir() & "\lang\" & code & ".lang")
            For n As Integer = 0 To items.Length - 1
                texts(n) = langConf.getValue(items(n).Name)
            Next
        Catch
            MsgBox("Could not read lang file")
            Exit Sub
        End Try
        For n As Integer = 0 To items.Length - 1
            items(n).Text = texts(n)
        Next
    End Sub

End Module
