' A Windows Forms main window lists ready removable drives, shows the selected drive's label,
' format, sizes and a free/used pie chart, and clears the Hidden, System and ReadOnly flags on
' every file and folder of that drive. Alt+E, Alt+U, Alt+R and Alt+O are registered as system-wide
' hotkeys with ids 1 to 4 on the form's handle. WndProc dispatches them by id to launch helper
' files from a tools folder or to raise the window. WndProc also restarts the program when a
' device arrives or is removed. Minimizing moves the form to the tray, and the tray icon or its
' menu brings it back. The combo selection handler writes Piemark and IsInfoAvailiable, which the
' paint handler reads.
Imports MetroFramework
Imports System.IO
Imports System.Runtime.InteropServices
Public Class main
    ''' <summary>
    ''' Executable's folder; every helper launch appends "\tools\&lt;name&gt;" to it, so the tools
    ''' must sit in a tools subfolder beside the program.
    ''' </summary>
    Dim FilePath As String = Application.StartupPath
    ''' <summary>
    ''' KEY_ALT is the Alt modifier passed as fsModifiers to RegisterHotKey; WM_HOTKEY is the
    ''' message the window receives when a registered combination is pressed.
    ''' </summary>
    Public Const KEY_ALT As Int32 = &H1
    Public Const WM_HOTKEY As Int32 = &H312

    ''' <summary>
    ''' Event codes carried in WParam of a device-change message; WndProc compares WParam only
    ''' against DBT_DEVICEARRIVAL and DBT_DEVICEREMOVECOMPLETE.
    ''' </summary>
    Public Enum WM_DEVICECHANGE_WPPARAMS As Integer

        DBT_CONFIGCHANGECANCELED = &H19

        DBT_CONFIGCHANGED = &H18

        DBT_CUSTOMEVENT = &H8006

        DBT_DEVICEARRIVAL = &H8000

        DBT_DEVICEQUERYREMOVE = &H8001

        DBT_DEVICEQUERYREMOVEFAILED = &H8002

        DBT_DEVICEREMOVECOMPLETE = &H8004

        DBT_DEVICEREMOVEPENDING = &H8003

        DBT_DEVICETYPESPECIFIC = &H8005

        DBT_DEVNODES_CHANGED = &H7

        DBT_QUERYCHANGECONFIG = &H17

        DBT_USERDEFINED = &HFFFF

    End Enum

    ''' <summary>
    ''' The id given to RegisterHotKey comes back as WParam of WM_HOTKEY, which is how WndProc tells
    ''' the four shortcuts apart; the nonzero-on-success result is never checked.
    ''' </summary>
    <DllImport("User32.dll", EntryPoint:="RegisterHotKey")> _
    Public Shared Function RegisterHotKey(ByVal hwnd As IntPtr, ByVal id As Integer, ByVal fsModifiers As Integer, ByVal vk As Integer) As Integer

    End Function
    <DllImport("User32.dll", EntryPoint:="UnregisterHotKey")> _
    Public Shared Function UnregisterHotKey(ByVal hwnd As System.IntPtr, ByVal id As Integer) As Integer

    End Function

    Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)


        If (m.Msg = WM_HOTKEY) Then
            Dim id As IntPtr = m.WParam

            ' WParam is turned into text so that ids 1 to 4 match the string cases; any other id
            ' falls through with no action.
            Select Case id.ToString

                Case "1"
                    Try
                        'eject usb
                        System.Diagnostics.Process.Start(FilePath & "\tools" & "\eject_usb")
                    Catch ex As Exception
                        ' Err.Description is filled by the caught exception, so the box shows why
                        ' the launch failed, for example a missing file.
                        MetroMessageBox.Show(Me, Err.Description, "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End Try

                ' Alt+U maximizes the form and brings it to the front, even when it sits in the
                ' tray.
                Case "2"
                    'open usb tool
                    Me.WindowState = FormWindowState.Maximized

                    Me.Focus()
                    Me.BringToFront()
                    ' TopMost is set and cleared again, which raises the window without keeping it
                    ' above the others.
                    Me.TopMost = True
                    Me.TopMost = False


                Case "3"
                    Try
                        'opens command line reseter 
                        System.Diagnostics.Process.Start(FilePath & "\tools" & "\Command Line Reset.bat")
                    Catch ex As Exception
                        MetroMessageBox.Show(Me, Err.Description, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    End Try
                Case "4"
                    Try
                        'opens take ownership and recovers program
                        System.Diagnostics.Process.Start(FilePath & "\tools" & "\InstallTakeOwnership.reg")
                    Catch ex As Exception
                        MetroMessageBox.Show(Me, Err.Description, "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)

                    End Try
            End Select

        End If
        ' WM_DEVICECHANGE is the field set to &H219 further down.
        If m.Msg = WM_DEVICECHANGE Then

            Dim wparam As IntPtr = m.WParam


            ' Arrival is &H8000 and removal complete is &H8004. Both branches restart the
            ' application, and the new instance's Load rebuilds the drive list. The minimized and
            ' normal branches do the same work.
            If wparam = WM_DEVICECHANGE_WPPARAMS.DBT_DEVICEARRIVAL Then

                If Me.WindowState = FormWindowState.Minimized Then
                    Application.Restart()
                    Me.ShowInTaskbar = False
                    NotifyIcon1.Visible = True
                    NotifyIcon1.ShowBalloonTip(8000, "Ultimate USB", "USB device is detected!", ToolTipIcon.Info)
                Else
                    Application.Restart()
                    Me.ShowInTaskbar = False
                    NotifyIcon1.Visible = True
                    NotifyIcon1.ShowBalloonTip(8000, "Ultimate USB", "USB device is detected!", ToolTipIcon.Info)
                End If


            ElseIf wparam = WM_DEVICECHANGE_WPPARAMS.DBT_DEVICEREMOVECOMPLETE Then
                Try

                    If Me.WindowState = FormWindowState.Minimized Then
                        Application.Restart()
                        NotifyIcon1.Visible = True
                        NotifyIcon1.ShowBalloonTip(8000, "Ultimate USB", "USB device is removed!", ToolTipIcon.Info)
                    Else
                        Application.Restart()
                        NotifyIcon1.Visible = True
                        NotifyIcon1.ShowBalloonTip(8000, "Ultimate USB", "USB device is removed!", ToolTipIcon.Info)
                    End If

                Catch ex As Exception

                End Try

            End If

        End If
        ' Every message, handled or not, goes on to the base form so normal window processing
        ' continues.
        MyBase.WndProc(m)
    End Sub


    ''' <summary>
    ''' Frees the four Alt combinations system-wide on close; the ids must match those passed to
    ''' RegisterHotKey.
    ''' </summary>
    Private Sub main_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing

        UnregisterHotKey(Me.Handle, 1)
        UnregisterHotKey(Me.Handle, 2)
        UnregisterHotKey(Me.Handle, 3)
        UnregisterHotKey(Me.Handle, 4)

    End Sub

    ''' <summary>
    ''' Registers the same four hotkeys again on every resize; the result of each call is ignored,
    ''' so a repeat registration that fails goes unnoticed.
    ''' </summary>
    Private Sub main_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        Try
            'Eject usb
            RegisterHotKey(Me.Handle, 1, KEY_ALT, Keys.E)
            'open usb tool
            RegisterHotKey(Me.Handle, 2, KEY_ALT, Keys.U)
            'opens command line reseter 
            RegisterHotKey(Me.Handle, 3, KEY_ALT, Keys.R)
            'opens take ownership and recovers program
            RegisterHotKey(Me.Handle, 4, KEY_ALT, Keys.O)

            ' On minimize the form leaves the taskbar and lives only as the tray icon, whose
            ' balloon shows for 10000 ms.
            If Me.WindowState = FormWindowState.Minimized Then
                Me.ShowInTaskbar = False
                NotifyIcon1.Visible = True
                NotifyIcon1.ShowBalloonTip(10000)
            End If

        Catch ex As Exception
            MetroMessageBox.Show(Me, Err.Description, "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    ''' <summary>
    ''' Reverses the minimize-to-tray step: back in the taskbar, tray icon hidden, window restored.
    ''' </summary>
    Private Sub NotifyIcon1_MouseDoubleClick(sender As Object, e As MouseEventArgs) Handles NotifyIcon1.MouseDoubleClick

        Me.ShowInTaskbar = True
        NotifyIcon1.Visible = False
        Me.WindowState = FormWindowState.Normal

    End Sub

    Private WM_DEVICECHANGE As Integer = &H219
    Public DriveLetter As String
    ''' <summary>
    ''' Load runs once per start, and again after every device-triggered restart, so the drive list
    ''' is rebuilt each time.
    ''' </summary>
    Private Sub main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        RegisterHotKey(Me.Handle, 1, KEY_ALT, Keys.E)
        'open usb tool
        RegisterHotKey(Me.Handle, 2, KEY_ALT, Keys.U)

        'opens command line reseter 
        RegisterHotKey(Me.Handle, 3, KEY_ALT, Keys.R)
        'opens take ownership and recovers program
        RegisterHotKey(Me.Handle, 4, KEY_ALT, Keys.O)


        ' Centers the panel in the form. "/" yields a Double that is rounded on assignment, so an
        ' 800-wide form and a 500-wide panel give Left = 150.
        MetroPanel1.Left = (Me.Width - MetroPanel1.Width) / 2
        MetroPanel1.Top = (Me.Height - MetroPanel1.Height) / 2

        ' Both groups are centered inside the panel, in the panel's own coordinates, and overlap
        ' one another.
        aboutusgrp.Left = (MetroPanel1.Width - aboutusgrp.Width) / 2
        aboutusgrp.Top = (MetroPanel1.Height - aboutusgrp.Height) / 2
        pleasewaitgrp.Left = (MetroPanel1.Width - pleasewaitgrp.Width) / 2
        pleasewaitgrp.Top = (MetroPanel1.Height - pleasewaitgrp.Height) / 2

        pleasewaitgrp.Visible = True
        aboutusgrp.Visible = False

        ' The query is lazy and runs in the For Each. Removable drives that are not ready, such as
        ' an empty card reader, are left out.
        Dim drives = From dr As DriveInfo In DriveInfo.GetDrives Where dr.IsReady = True AndAlso dr.DriveType = DriveType.Removable

        For Each usb In drives
            cmbUSB.Items.Add(usb.Name)
            ' The first assignment raises SelectedIndexChanged and fills the info labels for the
            ' first drive. Setting 0 again raises nothing. With no drives the combo stays at index
            ' -1.
            cmbUSB.SelectedIndex = 0
        Next


        pleasewaitgrp.Visible = False
    End Sub

    Private Sub MetroButton2_Click(sender As Object, e As EventArgs) Handles MetroButton2.Click

        ' Point(0, Height) is relative to the button, so the menu opens just below its left edge.
        MetroContextMenu1.Show(MetroButton2, New Point(0, MetroButton2.Height))

    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Application.Exit()
    End Sub

    Private Sub AboutUsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutUsToolStripMenuItem.Click
        aboutusgrp.Visible = True
        aboutusgrp.BringToFront()
    End Sub

    Private Sub MetroButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MetroButton1.Click
        aboutusgrp.Visible = False

    End Sub

    ''' <summary>
    ''' If nothing is selected, SelectedItem is Nothing and ToString throws, which the Catch
    ''' reports. Maximum starts at 0 so ScanFiles can add the entry counts as it walks.
    ''' </summary>
    Private Sub MetroButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MetroButton3.Click
        Try
            Cursor.Current = Cursors.WaitCursor
            pbar.Maximum = 0
            ScanFiles(cmbUSB.SelectedItem.ToString)
            Cursor.Current = Cursors.Default
            pbar.Value = 0
            MetroMessageBox.Show(Me, cmbUSB.SelectedItem.ToString + " recovered successfully!", "Success", MessageBoxButtons.OK, MessageBoxIcon.Question)
            ' Passing a folder path to Process.Start opens the drive's root through the shell.
            System.Diagnostics.Process.Start(cmbUSB.SelectedItem.ToString)

        Catch ex As Exception
            MetroMessageBox.Show(Me, Err.Description, "Error", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End Try
    End Sub
    ''' <summary>
    ''' Walks depth first. Before a folder's entries are processed, Maximum grows by their count, so
    ''' the bar's range expands as the walk goes deeper. A root with 3 files and 2 folders adds 5.
    ''' </summary>
    Private Sub ScanFiles(currDir As String)
        If Not Directory.Exists(currDir) Then Return
        pbar.Maximum += Directory.GetFileSystemEntries(currDir).Count()
        For Each fil As String In Directory.GetFiles(currDir)
            ResetAttribute(New FileInfo(fil))
        Next fil
        For Each dir As String In Directory.GetDirectories(currDir)
            If Not Directory.Exists(dir) Then Return
            ' Each subfolder is cleared before the walk descends into it, so hidden folders become
            ' visible along with their contents.
            ResetAttribute(New DirectoryInfo(dir))
            ScanFiles(dir)
        Next dir
    End Sub

    ''' <summary>
    ''' Clears the three flags one at a time, and each assignment writes to disk.
    ''' Hidden|System|Archive (&amp;H26) ends as Archive (&amp;H20). If any write fails, for example
    ''' on access denied, the rest is skipped and the bar does not move for that entry.
    ''' </summary>
    Private Sub ResetAttribute(fsi As FileSystemInfo)
        ' Remove Hidden, System, and ReadOnly 
        ' Flags, respectively.
        Try

            fsi.Attributes = fsi.Attributes And Not FileAttributes.Hidden
            fsi.Attributes = fsi.Attributes And Not FileAttributes.System
            fsi.Attributes = fsi.Attributes And Not FileAttributes.ReadOnly
            pbar.Value += 1
        Catch ex As Exception
        End Try
    End Sub


    Private Sub MetroButton4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MetroButton4.Click
        Try
            ' The batch file is started through its shell association from the tools folder.
            System.Diagnostics.Process.Start(FilePath & "\tools" & "\Command Line Reset.bat")
        Catch ex As Exception
            MetroMessageBox.Show(Me, Err.Description, "Error", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Try
    End Sub

    Private Sub MetroButton5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MetroButton5.Click
        Try
            ' The .reg file is opened through its file association. RemoveTakeOwnership.reg is its
            ' counterpart on the next button.
            System.Diagnostics.Process.Start(FilePath & "\tools" & "\InstallTakeOwnership.reg")
        Catch ex As Exception
            MetroMessageBox.Show(Me, Err.Description, "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try
    End Sub

    Private Sub MetroButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MetroButton6.Click
        Try
            System.Diagnostics.Process.Start(FilePath & "\tools" & "\RemoveTakeOwnership.reg")
        Catch ex As Exception
            MetroMessageBox.Show(Me, Err.Description, "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try
    End Sub

    ''' <summary>
    ''' Tray exit releases hotkey ids 1 to 4 before quitting, as the FormClosing handler does.
    ''' </summary>
    Private Sub ExitToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem1.Click
        Try
            'release shortcuts

            UnregisterHotKey(Me.Handle, 1)
            UnregisterHotKey(Me.Handle, 2)
            UnregisterHotKey(Me.Handle, 3)
            UnregisterHotKey(Me.Handle, 4)

            Application.Exit()


        Catch ex As Exception
            MetroMessageBox.Show(Me, Err.Description, "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try
    End Sub

    Private Sub RemoveUsbToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RemoveUsbToolStripMenuItem.Click
        Try
            'system tray
            System.Diagnostics.Process.Start(FilePath & "\tools" & "\eject_usb")
        Catch ex As Exception
            MetroMessageBox.Show(Me, Err.Description, "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try
    End Sub

    Private Sub OpenUltimateUSBToolToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenUltimateUSBToolToolStripMenuItem.Click
        Try
            ' Same restore steps as double-clicking the tray icon.
            Me.ShowInTaskbar = True
            NotifyIcon1.Visible = False
            Me.WindowState = FormWindowState.Normal

        Catch ex As Exception
            MetroMessageBox.Show(Me, Err.Description, "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try
    End Sub
    ''' <summary>
    ''' Divides by 1024 twice, so 1073741824 bytes becomes 1024. It then formats to two decimals,
    ''' and the text is converted back to Double because of the return type.
    ''' </summary>
    Function BytesToMegabytes(ByVal Bytes As Double) As Double
        Dim Megabytes As Double = Bytes / 1024 / 1024
        Return Format(Megabytes, "###,###,##0.00")
    End Function
    ''' <summary>
    ''' Piemark is the free share of the drive in degrees. IsInfoAvailiable decides whether
    ''' GroupBox3 draws the pie.
    ''' </summary>
    Dim Piemark As Single
    Dim IsInfoAvailiable As Boolean = False
    Private Sub cmbUSB_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbUSB.SelectedIndexChanged

        ' SelectedIndex -1 means nothing is selected, which happens while the combo is empty.
        If cmbUSB.SelectedIndex.Equals(-1) = False Then

            Dim DriveInformation As New DriveInfo(cmbUSB.Text)
            GroupBox4.Text = "Drive " & DriveInformation.RootDirectory.FullName & " information"
            lblName.Text = DriveInformation.Name

            If DriveInformation.IsReady Then

                ' A drive with an empty volume label is shown as "None".
                If DriveInformation.VolumeLabel.Length > 0 Then
                    lblVolumeLabel.Text = DriveInformation.VolumeLabel
                Else
                    lblVolumeLabel.Text = "None"
                End If
                lblFileSystem.Text = DriveInformation.DriveFormat
                lblType.Text = DriveInformation.DriveType.ToString
                lblRootDir.Text = DriveInformation.RootDirectory.FullName
                lblCapacity.Text = BytesToMegabytes(DriveInformation.TotalSize) & " (MB)"
                lblAvalspace.Text = BytesToMegabytes(DriveInformation.TotalFreeSpace) & " (MB)"
                ' Used space is total minus free. An 8 GB drive with 2 GB free gives 6 GB.
                Dim UsedSpace As Long = (DriveInformation.TotalSize - DriveInformation.TotalFreeSpace)
                lblUsedSpace.Text = BytesToMegabytes(UsedSpace) & " (MB)"
                ' With 2 GB free of 8 GB, Piemark = 360 × 2 / 8 = 90 degrees, which leaves 270 for
                ' the used slice.
                Piemark = 360.0F * DriveInformation.TotalFreeSpace / DriveInformation.TotalSize
                Dim Percent As Integer = (((UsedSpace * 100) / DriveInformation.TotalSize))
                IsInfoAvailiable = True
            Else
                ' A drive that is not ready clears the size labels and turns off the pie.
                IsInfoAvailiable = False
                lblFileSystem.Text = ""
                lblType.Text = ""
                lblRootDir.Text = ""
                lblCapacity.Text = ""
                lblAvalspace.Text = ""
                lblUsedSpace.Text = ""
            End If
            ' Forces GroupBox3 to repaint, so the pie shows the new Piemark or disappears.
            GroupBox3.Invalidate()

            If IsInfoAvailiable = False Then
                MetroMessageBox.Show(Me, "Drive is not ready or it is unplugged!", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End If
    End Sub

    Private Sub GroupBox3_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles GroupBox3.Paint
        ' A 120×50 box makes the pie an ellipse, wider than it is tall. FillPie measures angles in
        ' degrees, clockwise from the x-axis.
        Dim Rect As New Rectangle(130, 50, 120, 50)
        'FreePie
        If IsInfoAvailiable = True Then
            ' The free slice runs from 0 through Piemark, and the used slice from Piemark through
            ' the rest, so the two always fill 360 degrees.
            e.Graphics.FillPie(Brushes.Fuchsia, Rect, 0, Piemark)
            'UsedPie
            e.Graphics.FillPie(Brushes.Blue, Rect, Piemark, 360 - Piemark)
        End If
    End Sub

End Class
