''' <summary>
''' Tests the main form the way a user would: choosing a drive, resetting a folder's attributes, the
''' tool buttons and hotkeys, and the tray and window behaviour. Each test opens the form through
''' ShowMain, sends window messages through Send, and reads message boxes through Boxes; those
''' helpers live in the Ui module. Private members (Piemark, ScanFiles, WndProc,
''' NotifyIcon.OnMouseDoubleClick) are reached by reflection. ResetTests builds a fresh read-only
''' folder tree for each test and removes it afterwards.
''' </summary>
Public Class DriveTests

    <Fact>
    Sub ChoosingADrive_FillsItsDetailsAndPie()
        ' The root drive is the reference whose format, total size and free space the labels and
        ' the pie must match.
        Dim root As New DriveInfo("/")
        Using form = ShowMain()
            form.cmbUSB.Items.Add("/")
            ' Setting SelectedIndex raises the selection change that fills the labels; the item
            ' text "/" is what the name and root labels show.
            form.cmbUSB.SelectedIndex = 0
            Assert.Equal("/", form.lblName.Text)
            Assert.Equal("/", form.lblRootDir.Text)
            Assert.Equal(root.DriveFormat, form.lblFileSystem.Text)
            ' The pattern allows a whole number or up to two decimals whose last digit is not
            ' zero, with no digit grouping: "1234.5 (MB)" passes, "1,234.50 (MB)" fails.
            Assert.Matches("^[0-9]+(\.[0-9]?[1-9])? \(MB\)$", form.lblCapacity.Text)
            Assert.Equal(form.BytesToMegabytes(root.TotalSize) & " (MB)", form.lblCapacity.Text)
            ' Piemark is a private instance field holding the free share as degrees of the circle.
            Dim piemark = CSng(GetType(main).GetField("Piemark", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(form))
            ' Compared to one decimal place; for example, a drive that is a quarter free gives 360
            ' × 0.25 = 90.
            Assert.Equal(360.0F * root.TotalFreeSpace / root.TotalSize, piemark, 1)
            Using pie As New Bitmap(form.GroupBox3.Width, form.GroupBox3.Height)
                form.GroupBox3.DrawToBitmap(pie, New Rectangle(Point.Empty, pie.Size))
                Dim free = 0, used = 0
                ' Only a fixed window of pixels inside the group box is sampled; fuchsia pixels
                ' count as free and blue pixels as used.
                For x = 130 To 249
                    For y = 50 To 99
                        Dim c = pie.GetPixel(x, y).ToArgb()
                        If c = Color.Fuchsia.ToArgb() Then free += 1
                        If c = Color.Blue.ToArgb() Then used += 1
                    Next
                Next
                ' The pie is an ellipse, so only the larger share is compared: free leads past 180 degrees.
                Assert.True(free > 0 AndAlso used > 0)
                Assert.Equal(piemark > 180, free > used)
            End Using
        End Using
    End Sub

    <Fact>
    Sub BytesToMegabytes_KeepsNoGroupingOrTrailingZero()
        Using form As New main()
            ' Megabytes are bytes divided by 1048576: 1294467072 / 1048576 = 1234.5 exactly.
            Assert.Equal(1234.5, form.BytesToMegabytes(1294467072))
            Assert.Equal("1234.5 (MB)", form.BytesToMegabytes(1294467072) & " (MB)")
            ' One byte short of 1 TiB rounds up through "1,048,576.00".
            Assert.Equal(1048576.0, form.BytesToMegabytes(1099511627775))
        End Using
    End Sub

End Class

Public Class ResetTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own random folder, and
    ''' Dispose removes it.
    ''' </summary>
    Private ReadOnly dir As String = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())

    ''' <summary>
    ''' A folder with a read-only file and a read-only subfolder holding a read-only file: three
    ''' entries in all, two of them in the top folder.
    ''' </summary>
    Sub New()
        Directory.CreateDirectory(Path.Combine(dir, "sub"))
        File.WriteAllText(Path.Combine(dir, "a.txt"), "")
        File.WriteAllText(Path.Combine(dir, "sub", "b.txt"), "")
        For Each entry In {"a.txt", "sub/b.txt", "sub"}
            File.SetAttributes(Path.Combine(dir, entry), FileAttributes.ReadOnly)
        Next
    End Sub

    Sub Dispose() Implements IDisposable.Dispose
        Directory.Delete(dir, True)
    End Sub

    Private Sub AssertAllWritable()
        ' AllDirectories makes the subfolder and its file be checked too; the entry path is the
        ' failure message.
        For Each entry In Directory.GetFileSystemEntries(dir, "*", SearchOption.AllDirectories)
            Assert.False(File.GetAttributes(entry).HasFlag(FileAttributes.ReadOnly), entry)
        Next
    End Sub

    <Fact>
    Sub Reset_ClearsEveryEntryAndSaysSo()
        Using form = ShowMain()
            form.cmbUSB.Items.Add(dir)
            Try
                ' Choosing the folder is what makes it the target of the Reset button.
                form.cmbUSB.SelectedIndex = 0
            Catch ex As ArgumentException
                ' Mono's DriveInfo takes only mount points, so this folder shows no details; Reset
                ' only needs it chosen.
            End Try
            Dim seen = Boxes(Sub() form.MetroButton3.PerformClick())
            ' Only the first box is checked, and it must name the chosen folder.
            Assert.Equal("Success: " & dir & " recovered successfully!", seen(0))
            AssertAllWritable()
        End Using
    End Sub

    <Fact>
    Sub ScanFiles_CountsEntriesIntoTheProgressBar()
        Using form = ShowMain()
            Dim maximum = form.pbar.Maximum
            ' ScanFiles is private and is called on the folder directly; the folder holds three
            ' entries (a.txt, sub and sub/b.txt), so Maximum grows by 3 and Value ends at 3.
            GetType(main).GetMethod("ScanFiles", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form, {dir})
            Assert.Equal(maximum + 3, form.pbar.Maximum)
            Assert.Equal(3, form.pbar.Value)
            AssertAllWritable()
        End Using
    End Sub

    <Fact>
    Sub Reset_WithNoDriveChosen_ShowsTheErrorAndChangesNothing()
        Using form = ShowMain()
            Dim seen = Boxes(Sub() form.MetroButton3.PerformClick())
            ' Assert.Single also proves that exactly one box was shown.
            Assert.StartsWith("Error: ", Assert.Single(seen))
            ' The progress bar's Maximum staying 0 shows that no scan took place.
            Assert.Equal(0, form.pbar.Maximum)
        End Using
    End Sub

End Class

Public Class LaunchTests

    <Fact>
    Sub ToolButtonsAndHotkeys_ReachTheirFiles()
        ' Mono has no program to open a .bat or .reg with, so a file that is there gives "Access
        ' denied"; a missing one gives "Cannot find the specified file".
        Using form = ShowMain()
            Assert.Equal({"Error: Access denied"}, Boxes(Sub() form.MetroButton4.PerformClick()))
            Assert.Equal({"Information: Access denied"}, Boxes(Sub() form.MetroButton5.PerformClick()))
            Assert.Equal({"Information: Access denied"}, Boxes(Sub() form.MetroButton6.PerformClick()))
            ' Hotkey 3 gives the same Error caption as MetroButton4, and hotkey 4 gives the same
            ' Information caption as MetroButton5.
            Assert.Equal({"Error: Access denied"}, Boxes(Sub() Send(form, main.WM_HOTKEY, 3)))
            Assert.Equal({"Information: Access denied"}, Boxes(Sub() Send(form, main.WM_HOTKEY, 4)))
            ' eject_usb runs.
            Assert.Empty(Boxes(Sub() form.RemoveUsbToolStripMenuItem.PerformClick()))
            ' Hotkey 1, like the Remove USB menu item, shows no box.
            Assert.Empty(Boxes(Sub() Send(form, main.WM_HOTKEY, 1)))
        End Using
    End Sub

    <Fact>
    Sub AltU_MaximizesWithoutStayingOnTop()
        ' Shown, the window's state is the window manager's to grant; a window that cannot be
        ' resized is never maximized by it. Not yet shown, the form keeps the state it was given.
        Using form As New main()
            ' The hotkey is sent before Show, so the requested state is kept as it was given.
            Send(form, main.WM_HOTKEY, 2)
            Assert.Equal(FormWindowState.Maximized, form.WindowState)
            Assert.False(form.TopMost)
        End Using
    End Sub

End Class

Public Class WindowTests

    <Fact>
    Sub Minimizing_HidesInTheTray_AndTrayItemOrDoubleClickBringsItBack()
        Using form = ShowMain()
            ' There are two restore paths: the tray menu item, and a left double-click raised
            ' through NotifyIcon's protected OnMouseDoubleClick.
            Dim restores As Action() = {
                Sub() form.OpenUltimateUSBToolToolStripMenuItem.PerformClick(),
                Sub() GetType(NotifyIcon).GetMethod("OnMouseDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(form.NotifyIcon1, {New MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0)})}
            For Each restore In restores
                form.WindowState = FormWindowState.Minimized
                ' DoEvents lets the resize handling run before the tray state is checked.
                Application.DoEvents()
                Assert.False(form.ShowInTaskbar)
                Assert.True(form.NotifyIcon1.Visible)
                restore()
                Assert.True(form.ShowInTaskbar)
                Assert.False(form.NotifyIcon1.Visible)
                Assert.Equal(FormWindowState.Normal, form.WindowState)
            Next
        End Using
    End Sub

    <Fact>
    Sub SettingMenu_OpensUnderTheButton_AndAboutUsShowsThePanelTillOK()
        Using form = ShowMain()
            form.MetroButton2.PerformClick()
            Assert.True(form.MetroContextMenu1.Visible)
            ' The menu must open at the button's bottom-left corner, in screen coordinates.
            Assert.Equal(form.MetroButton2.PointToScreen(New Point(0, form.MetroButton2.Height)), form.MetroContextMenu1.Location)
            ' Sending the panel to the back first means that index 0 afterwards proves the About
            ' item brought it to the front.
            form.aboutusgrp.SendToBack()
            form.AboutUsToolStripMenuItem.PerformClick()
            Assert.True(form.aboutusgrp.Visible)
            Assert.Equal(0, form.Controls.GetChildIndex(form.aboutusgrp))
            form.MetroButton1.PerformClick()
            Assert.False(form.aboutusgrp.Visible)
        End Using
    End Sub

    <Fact>
    Sub ExitFromMenuOrTray_EndsTheProgram()
        For Each pick As Func(Of main, ToolStripItem) In {Function(f As main) f.ExitToolStripMenuItem, Function(f As main) f.ExitToolStripMenuItem1}
            ' There is no Using block, because the exit item is expected to dispose the form
            ' itself.
            Dim form = ShowMain()
            pick(form).PerformClick()
            Assert.True(form.IsDisposed)
        Next
    End Sub

    <Fact>
    Sub DeviceChange_OtherThanArrivalOrRemoval_ChangesNothing()
        Using form = ShowMain()
            ' Hiding the tray icon first makes any change the message causes visible.
            form.NotifyIcon1.Visible = False
            Send(form, WM_DEVICECHANGE, main.WM_DEVICECHANGE_WPPARAMS.DBT_DEVNODES_CHANGED)
            Application.DoEvents()
            Assert.True(form.Visible)
            Assert.False(form.NotifyIcon1.Visible)
        End Using
    End Sub

End Class
