' The jobs of the main window, run through its default instance as the program runs them.
Public Class MainWindowTests

    Private Shared ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "3DMergeTests")
    Private ReadOnly Forms As _3D_Merge.My.MyProject.MyForms = _3D_Merge.My.MyProject.Forms

    Public Sub New()
        ' The program reads lang\ under the current directory; the build copies it beside the tests.
        ChDir(AppDomain.CurrentDomain.BaseDirectory)
        Directory.CreateDirectory(Folder)
    End Sub

    Private Shared Function Picture(ByVal name As String, ByVal colour As Color) As String
        Dim file As String = Path.Combine(Folder, name & ".png")
        If Not IO.File.Exists(file) Then
            Using bmp As New Bitmap(40, 20), g As Graphics = Graphics.FromImage(bmp)
                g.Clear(colour)
                bmp.Save(file, Imaging.ImageFormat.Png)
            End Using
        End If
        Return file
    End Function

    ' A fresh main window, shown, with a red left and a blue right picture chosen but not merged.
    Private Function LoadedWindow() As _3D_Merge.Form1
        Forms.Form1 = Nothing
        Dim main As _3D_Merge.Form1 = Forms.Form1
        main.Show()
        main.txtLeft.Text = Picture("left", Color.Red)
        main.txtRight.Text = Picture("right", Color.Blue)
        Return main
    End Function

    Private Function MergedWindow() As _3D_Merge.Form1
        Dim main As _3D_Merge.Form1 = LoadedWindow()
        main.cMode.SelectedIndex = 1
        Return main
    End Function

    Private Shared Sub AssertHalves(ByVal main As _3D_Merge.Form1, ByVal topBottom As Boolean)
        Dim img As Bitmap = CType(main.i, Bitmap)
        Assert.Equal(New Size(40, 20), img.Size)
        Dim first As Point = If(topBottom, New Point(20, 5), New Point(10, 10))
        Dim second As Point = If(topBottom, New Point(20, 15), New Point(30, 10))
        Assert.Equal(Color.Red.ToArgb(), img.GetPixel(first.X, first.Y).ToArgb())
        Assert.Equal(Color.Blue.ToArgb(), img.GetPixel(second.X, second.Y).ToArgb())
        Assert.Same(main.i, main.pdraw.Image)
    End Sub

    <Fact>
    Public Sub ModeComboMergesSideBySideAndTopBottom()
        Dim main As _3D_Merge.Form1 = LoadedWindow()
        Assert.Null(main.i)
        main.cMode.SelectedIndex = 1
        AssertHalves(main, True)
        main.cMode.SelectedIndex = 0
        AssertHalves(main, False)
    End Sub

    <Fact>
    Public Sub ModeMenuRedrawsAndSetsTheCombo()
        Dim main As _3D_Merge.Form1 = LoadedWindow()
        main.TopbottomToolStripMenuItem.PerformClick()
        Assert.Equal("Top-bottom", main.cMode.Text)
        AssertHalves(main, True)
        main.SidebysideToolStripMenuItem.PerformClick()
        AssertHalves(main, False)
    End Sub

    <Fact>
    Public Sub FullPreviewShowsTheMergedImage()
        Dim main As _3D_Merge.Form1 = MergedWindow()
        main.btnFull.PerformClick()
        Assert.True(Forms.preview.Visible)
        Assert.Same(main.i, Forms.preview.box.Image)
        Forms.preview.Close()
    End Sub

    <Fact>
    Public Sub SaveWritesTheMergedImageInTheChosenFormat()
        Dim main As _3D_Merge.Form1 = MergedWindow()
        Dim file As String = Path.Combine(Folder, "merged.jpg")
        Forms.save.cFormat.SelectedIndex = 1
        Forms.save.saveImage(file)
        Using img As Image = Image.FromFile(file)
            Assert.Equal(Imaging.ImageFormat.Jpeg, img.RawFormat)
            Assert.Equal(main.i.Size, img.Size)
        End Using
    End Sub

    <Fact>
    Public Sub LanguageSetsTheWindowTextsAndTheAboutText()
        Dim main As _3D_Merge.Form1 = LoadedWindow()
        main.langPol.PerformClick()
        Assert.Equal("Lewe oko:", main.lblLeft.Text)
        Assert.Equal("O programie", main.toolAbout.Text)
        Forms.about.Show()
        Assert.StartsWith("3D Merge łączy", Forms.about.txtAbout.Text)
        Forms.about.Close()
        main.langEng.PerformClick()
        Assert.Equal("Left Eye:", main.lblLeft.Text)
        Assert.Equal("About", main.toolAbout.Text)
    End Sub

End Class
