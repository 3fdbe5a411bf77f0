' The jobs of the main window, run through its default instance as the program runs them.
Public Class MainWindowTests

    ''' <summary>
    ''' Shared by every test; Picture reuses any file already here, so a given name must always be
    ''' asked for with the same colour and size.
    ''' </summary>
    Private Shared ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "3DMergeTests")
    ''' <summary>
    ''' The program's own default instances; Form1, save, preview and about are reached through it,
    ''' as the program reaches them.
    ''' </summary>
    Private ReadOnly Forms As _3D_Merge.My.MyProject.MyForms = _3D_Merge.My.MyProject.Forms

    ''' <summary>
    ''' xUnit builds a new instance for each test, so this runs before every test.
    ''' </summary>
    Public Sub New()
        ' The program reads lang\ under the current directory; the build copies it beside the tests.
        ChDir(AppDomain.CurrentDomain.BaseDirectory)
        Directory.CreateDirectory(Folder)
    End Sub

    ''' <summary>
    ''' Writes a solid-colour PNG only on the first request for a name. The default 40 by 20 size is
    ''' the size AssertHalves expects.
    ''' </summary>
    Private Shared Function Picture(ByVal name As String, ByVal colour As Color, _
            Optional ByVal width As Integer = 40, Optional ByVal height As Integer = 20) As String
        Dim file As String = Path.Combine(Folder, name & ".png")
        If Not IO.File.Exists(file) Then
            Using bmp As New Bitmap(width, height), g As Graphics = Graphics.FromImage(bmp)
                g.Clear(colour)
                bmp.Save(file, Imaging.ImageFormat.Png)
            End Using
        End If
        Return file
    End Function

    ' A fresh main window, shown, with a red left and a blue right picture chosen but not merged.
    Private Function LoadedWindow() As _3D_Merge.Form1
        ' Setting a default instance to Nothing disposes it, so the next read builds a new window
        ' with no merged image from an earlier test.
        Forms.Form1 = Nothing
        Dim main As _3D_Merge.Form1 = Forms.Form1
        ' Show raises Load before the picture paths are filled in.
        main.Show()
        main.txtLeft.Text = Picture("left", Color.Red)
        main.txtRight.Text = Picture("right", Color.Blue)
        Return main
    End Function

    Private Function MergedWindow() As _3D_Merge.Form1
        Dim main As _3D_Merge.Form1 = LoadedWindow()
        ' Choosing a mode in the combo is what triggers a merge, as the first test shows.
        main.cMode.SelectedIndex = _3D_Merge.Form1.Mode.TopBottom
        Return main
    End Function

    ' Runs act and closes the message box that it shows; tells whether one was shown.
    Private Shared Function Answered(ByVal act As Action) As Boolean
        Dim shown As Boolean = False
        ' A Windows Forms timer ticks on the UI thread. It can fire only while a message loop
        ' runs, such as the one a modal dialog runs inside act.
        Dim timer As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each box As Windows.Forms.Form In Windows.Forms.Application.OpenForms
                                       ' Only the first modal form found is closed on each tick.
                                       If box.Modal Then shown = True : box.Close() : Exit For
                                   Next
                               End Sub
        timer.Start()
        act()
        ' Disposing stops the timer, so it cannot close a dialog opened later.
        timer.Dispose()
        Return shown
    End Function

    ''' <summary>
    ''' Two 40 by 20 pictures merge into 40 by 20, so each takes one half. Top-bottom samples (20,5)
    ''' and (20,15), the centres of the top rows 0 to 9 and the bottom rows 10 to 19. Side-by-side
    ''' samples (10,10) and (30,10).
    ''' </summary>
    Private Shared Sub AssertHalves(ByVal main As _3D_Merge.Form1, ByVal topBottom As Boolean)
        Dim img As Bitmap = CType(main.i, Bitmap)
        Assert.Equal(New Size(40, 20), img.Size)
        Dim first As Point = If(topBottom, New Point(20, 5), New Point(10, 10))
        Dim second As Point = If(topBottom, New Point(20, 15), New Point(30, 10))
        Assert.Equal(Color.Red.ToArgb(), img.GetPixel(first.X, first.Y).ToArgb())
        Assert.Equal(Color.Blue.ToArgb(), img.GetPixel(second.X, second.Y).ToArgb())
        ' The window must display this very object, not a copy.
        Assert.Same(main.i, main.pdraw.Image)
    End Sub

    <Fact>
    Public Sub ModeComboMergesSideBySideAndTopBottom()
        Dim main As _3D_Merge.Form1 = LoadedWindow()
        ' Filling the path boxes alone merges nothing.
        Assert.Null(main.i)
        main.cMode.SelectedIndex = _3D_Merge.Form1.Mode.TopBottom
        AssertHalves(main, True)
        main.cMode.SelectedIndex = _3D_Merge.Form1.Mode.SideBySide
        AssertHalves(main, False)
        ' A newly chosen left picture replaces the one merged before.
        main.txtLeft.Text = Picture("green", Color.Green)
        main.cMode.SelectedIndex = _3D_Merge.Form1.Mode.TopBottom
        ' (20,5) lies in the top half, where the left picture goes.
        Assert.Equal(Color.Green.ToArgb(), CType(main.i, Bitmap).GetPixel(20, 5).ToArgb())
    End Sub

    <Fact>
    Public Sub AFileThatIsNoPictureIsReportedAndNothingIsMerged()
        Dim main As _3D_Merge.Form1 = LoadedWindow()
        main.txtRight.Text = Path.Combine(Folder, "notes.txt")
        IO.File.WriteAllText(main.txtRight.Text, "not a picture")
        ' The text file must raise a message and leave i unset.
        Assert.True(Answered(Sub() main.cMode.SelectedIndex = _3D_Merge.Form1.Mode.TopBottom))
        Assert.Null(main.i)
    End Sub

    <Fact>
    Public Sub RedrawsKeepNoCopiesOfTheMergedImage()
        Dim main As _3D_Merge.Form1 = LoadedWindow()
        main.txtLeft.Text = Picture("bigleft", Color.Red, 1000, 1000)
        main.txtRight.Text = Picture("bigright", Color.Blue, 1000, 1000)
        main.cMode.SelectedIndex = _3D_Merge.Form1.Mode.TopBottom
        ' Measured after the first merge, so only the redraws count.
        Dim before As Long = Diagnostics.Process.GetCurrentProcess().WorkingSet64
        ' At 4 MB a merge, the 40 MB limit fails once about ten merged images stay alive.
        For n As Integer = 1 To 10
            main.cMode.SelectedIndex = _3D_Merge.Form1.Mode.SideBySide
            main.cMode.SelectedIndex = _3D_Merge.Form1.Mode.TopBottom
        Next
        ' Each merge is 4 MB; keeping all twenty would add 80 MB.
        Assert.InRange(Diagnostics.Process.GetCurrentProcess().WorkingSet64 - before, Long.MinValue, 40000000L)
    End Sub

    <Fact>
    Public Sub ModeMenuRedrawsAndSetsTheCombo()
        Dim main As _3D_Merge.Form1 = LoadedWindow()
        main.TopbottomToolStripMenuItem.PerformClick()
        ' The menu item sets the combo, and the combo's change performs the merge.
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
        ' The preview must show the same merged object.
        Assert.Same(main.i, Forms.preview.box.Image)
        Forms.preview.Close()
    End Sub

    <Fact>
    Public Sub SaveWritesTheMergedImageInTheChosenFormat()
        Dim main As _3D_Merge.Form1 = MergedWindow()
        Dim file As String = Path.Combine(Folder, "merged.jpg")
        ' Index 1 picks Jpeg in saveImage's Png, Jpeg, Bmp array. Calling saveImage directly skips
        ' the file dialog in btnSave_Click.
        Forms.save.cFormat.SelectedIndex = 1
        Forms.save.saveImage(file)
        ' Disposing releases the file lock before the next run rewrites merged.jpg.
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
        ' The about text is checked after Show, once the language was chosen.
        Assert.StartsWith("3D Merge łączy", Forms.about.txtAbout.Text)
        Forms.about.Close()
        ' Switching back shows that changeLang replaces the texts again.
        main.langEng.PerformClick()
        Assert.Equal("Left Eye:", main.lblLeft.Text)
        Assert.Equal("About", main.toolAbout.Text)
    End Sub

End Class
