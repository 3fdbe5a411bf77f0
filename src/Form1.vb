Imports CFLib
Imports System.Runtime.InteropServices


Public Class Form1

    Public Enum Mode
        SideBySide = 0
        TopBottom = 1
    End Enum

    ' Flush unused memory, to avoid "out of memory" errors when closing the preview
    <DllImport("kernel32.dll", EntryPoint:="SetProcessWorkingSetSize", SetLastError:=True, _
    CallingConvention:=CallingConvention.StdCall)> _
    Public Shared Function SetProcessWorkingSetSize(ByVal process As IntPtr, _
    ByVal minimumWorkingSetSize As Integer, ByVal maximumWorkingSetSize As Integer) _
    As Integer
    End Function

    Private g2 As Graphics
    Private il As Image
    Private ir As Image
    Private b As Bitmap
    Public i As Image
    Public curLang As String = "eng"


    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


    End Sub

    Public Sub draw3D(ByVal left As Image, ByVal right As Image, ByVal rendermode As Int32)

        ' Make sure user doesn't try something silly
        If left.Height <> right.Height Or left.Width <> right.Width Then
            ' On a size mismatch nothing is redrawn and the last merged image stays in place.
            MsgBox("Warning! Both images must have the same resolution!", vbExclamation)
            Exit Sub
        End If

        ' Create output bitmap
        b = New Bitmap(left.Width, left.Height)
        ' All drawing goes to i, which is b itself.
        i = b
        g2 = Graphics.FromImage(i)

        ' VB "/" divides as floating point, and the Int32 conversion rounds half to even. A width
        ' of 1920 gives 960, 1001 gives 500 and 1003 gives 502, so for odd sizes the two halves
        ' together cover one pixel less or more than the full size.
        Dim hw As Int32 = left.Width / 2
        Dim hh As Int32 = left.Height / 2

        ' Clear output bitmap
        g2.Clear(Color.Black)

        ' Draw Left & Right
        If rendermode = Mode.SideBySide Then

            ' Draw left frame of output image
            g2.DrawImage(left, 0, 0, hw, left.Height)

            ' draw right frame of output image
            g2.DrawImage(right, hw, 0, hw, right.Height)

        Else

            ' Draw top half of output image
            g2.DrawImage(left, 0, 0, left.Width, hh)

            ' Draw bottom half of output image
            g2.DrawImage(right, 0, hh, right.Width, hh)

        End If

        pdraw.Image = i
        FlushMemory()

    End Sub
    Public Function getMode() As Int32

        ' Any text other than "Top-bottom", including typed text, gives side-by-side.
        If cMode.Text = "Top-bottom" Then
            Return Mode.TopBottom
        Else
            Return Mode.SideBySide
        End If

    End Function
    ''' <summary>
    ''' A mode change redraws only when both files exist.
    ''' </summary>
    Private Sub cMode_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles cMode.SelectedIndexChanged

        ' Verify that both files exists before attempting to generate image
        If My.Computer.FileSystem.FileExists(txtRight.Text) And My.Computer.FileSystem.FileExists(txtLeft.Text) Then

            ' Once loaded, il and ir stay in use until txtLeft or txtRight changes.
            Try
                If IsNothing(il) Then
                    il = Image.FromFile(txtLeft.Text)
                End If

                If IsNothing(ir) Then
                    ir = Image.FromFile(txtRight.Text)
                End If
            Catch
                MsgBox("Could not read image file", vbExclamation)
                Exit Sub
            End Try

            draw3D(il, ir, getMode)

        End If
    End Sub


    Private Sub txtPath_TextChanged(sender As System.Object, e As System.EventArgs) Handles txtLeft.TextChanged, txtRight.TextChanged
        ' A new path means a new picture: both files are read again at the next merge.
        il = Nothing
        ir = Nothing
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        ' Open file dialog
        Dim NewOpen As New OpenFileDialog

        If NewOpen.ShowDialog = DialogResult.OK Then ' they pressed "open"
            txtLeft.Text = NewOpen.FileName ' paste filename to textbox
        End If

        ' Verify that both files exists before attempting to generate image
        If My.Computer.FileSystem.FileExists(txtRight.Text) And My.Computer.FileSystem.FileExists(txtLeft.Text) Then

            Try
                If IsNothing(il) Then
                    il = Image.FromFile(txtLeft.Text)
                End If

                If IsNothing(ir) Then
                    ir = Image.FromFile(txtRight.Text)
                End If
            Catch
                MsgBox("Could not read image file", vbExclamation)
                Exit Sub
            End Try

            draw3D(il, ir, getMode)

        End If
    End Sub

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        ' Open file dialog
        Dim NewOpen As New OpenFileDialog

        If NewOpen.ShowDialog = DialogResult.OK Then ' they pressed "open"
            txtRight.Text = NewOpen.FileName ' paste filename to textbox
        End If

        ' Verify that both files exists before attempting to generate image
        If My.Computer.FileSystem.FileExists(txtRight.Text) And My.Computer.FileSystem.FileExists(txtLeft.Text) Then

            Try
                If IsNothing(il) Then
                    il = Image.FromFile(txtLeft.Text)
                End If

                If IsNothing(ir) Then
                    ir = Image.FromFile(txtRight.Text)
                End If
            Catch
                MsgBox("Could not read image file", vbExclamation)
                Exit Sub
            End Try

            draw3D(il, ir, getMode)

        End If
    End Sub

    Public Sub FlushMemory()
        ' I don't actually know if this all is neccessary or even works, but it seems like a good idea

        Try
            ' Collecting and then waiting for finalizers lets released bitmaps go before the
            ' working set is trimmed.
            GC.Collect()
            GC.WaitForPendingFinalizers()

            ' Trimming runs only on NT-based Windows; any error in this method is ignored.
            If Environment.OSVersion.Platform = PlatformID.Win32NT Then
                ' Passing -1 for both sizes asks Windows to trim as much of the working set as it
                ' can.
                SetProcessWorkingSetSize(System.Diagnostics.Process.GetCurrentProcess().Handle, -1, -1)
                For Each Proc As Process In System.Diagnostics.Process.GetProcessesByName("ApplicationName")
                    SetProcessWorkingSetSize(Proc.Handle, -1, -1)
                Next
            End If
        Catch ex As Exception
        End Try

    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles btnFull.Click
        ' Display output in the fullscreen preview

        preview.Show()
        ' Before the first successful merge i is Nothing and the preview stays empty.
        preview.box.Image = i ' set preview image
        ' Sized to the primary screen's working area, so the taskbar stays visible.
        preview.SetDesktopBounds(0, 0, Screen.PrimaryScreen.WorkingArea.Width, Screen.PrimaryScreen.WorkingArea.Height)
        preview.Focus()

    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles btnSave.Click, toolSave.Click
        save.Show()
    End Sub
    Private Sub LinkLabel1_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        about.Show()
    End Sub

    Private Sub NewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolNew.Click
        ' The warning appears only when both paths are filled; otherwise the restart happens at
        ' once.
        If txtLeft.Text <> "" And txtRight.Text <> "" Then
            ' No and Cancel both leave this window open.
            If MsgBox("Any unsaved images will be lost. Are you sure you want to continue?", MsgBoxStyle.YesNoCancel, "New Image") = MsgBoxResult.Yes Then ' user clicked Yes
                ' Starting over launches a new process from the current directory and closes this
                ' one, so all state begins fresh.
                System.Diagnostics.Process.Start(CurDir() & "\3D Merge.exe")
                Me.Close()
            End If
        Else
            System.Diagnostics.Process.Start(CurDir() & "\3D Merge.exe")
            Me.Close()
        End If
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolExit.Click
        Me.Close()
    End Sub

    Private Sub SidebysideToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SidebysideToolStripMenuItem.Click
        cMode.SelectedIndex = Mode.SideBySide
    End Sub

    Private Sub TopbottomToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TopbottomToolStripMenuItem.Click
        cMode.SelectedIndex = Mode.TopBottom
    End Sub

    Private Sub FullPreviewToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolFull.Click
        preview.Show()
        preview.box.Image = i ' set preview image
        preview.SetDesktopBounds(0, 0, Screen.PrimaryScreen.WorkingArea.Width, Screen.PrimaryScreen.WorkingArea.Height)
        preview.Focus()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles toolAbout.Click
        about.Show()
    End Sub

    Private Sub langEng_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles langEng.Click
        curLang = "eng"
        ' The clicked item checks itself through CheckOnClick; this handler only clears the other
        ' two.
        langSwe.Checked = False
        langPol.Checked = False
        lang.changeLang("eng")
    End Sub

    Private Sub langSwe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles langSwe.Click
        curLang = "swe"
        langEng.Checked = False
        langPol.Checked = False
        lang.changeLang("swe")
    End Sub

    Private Sub langPol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles langPol.Click
        curLang = "pol"
        langSwe.Checked = False
        langEng.Checked = False
        lang.changeLang("pol")
    End Sub
End Class
