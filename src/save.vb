Public Class save

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Before the first successful merge there is nothing to write
        If IsNothing(Form1.i) Then
            MsgBox("Warning! There is no merged image to save yet!", vbExclamation)
            Exit Sub
        End If

        Dim NewSave As New SaveFileDialog
        NewSave.Filter = cFormat.Text & "|*." & cFormat.Text.ToLower()
        If NewSave.ShowDialog = DialogResult.OK Then
            saveImage(NewSave.FileName)
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Writes the merged image in the format chosen in cFormat (PNG, JPEG or BMP).
    ''' </summary>
    Public Sub saveImage(ByVal path As String)
        Dim formats() As Imaging.ImageFormat = {Imaging.ImageFormat.Png, Imaging.ImageFormat.Jpeg, Imaging.ImageFormat.Bmp}
        Form1.i.Save(path, formats(cFormat.SelectedIndex))
    End Sub

End Class
