' Lets the user choose a JPEG, checks that its re-encoded size fits within 256 KB, and writes it
' as the Windows logon background under the system oobe folder, with the OEMBackground registry
' flag set to match the checkbox. Form1_Load fills the preview, the path box and the checkbox from
' the registry, and sets systemdir, which Restore later needs. Browse passes the chosen file to
' Apply (Button3) through FileSelectionBox. The toolbar, the context menu and the duplicate
' buttons reach these handlers through PerformClick. Apply saves the image before it records the
' source path in the app's own registry key, so a failed save leaves the stored path unchanged.
Imports Microsoft.Win32
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Runtime.InteropServices

Public Class Form1
    Private img As Bitmap
    Private imgFormat As ImageFormat
    Private bgfile As String
    ''' <summary>
    ''' Set only in Form1_Load, so Restore depends on the form having loaded first to build the
    ''' folder path it deletes.
    ''' </summary>
    Private systemdir As String
    Private Declare Function GetWindowsDirectory Lib "kernel32" Alias _
                            "GetWindowsDirectoryA" _
                            (ByVal lpBuffer As String, _
                            ByVal nSize As Integer) As Integer

    ''' <summary>
    ''' Returns the Windows directory padded to 255 characters: spaces the API did not overwrite,
    ''' plus the terminating null character. Callers trim both before use.
    ''' </summary>
    Private Function GetPath() As String
        GetPath = Space$(255)
        ' The API writes into the preallocated string buffer and its length result is ignored, so
        ' the caller cannot tell a failure from an empty path.
        GetWindowsDirectory(GetPath, Len(GetPath))
    End Function

    'Restore Default Background Function'
    Public Sub Restore()
        Try
            ' Puts the app's stored path back to the bare default file name and sets OEMBackground
            ' to 0, so the logon screen no longer uses the OEM image.
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\7LogoNChangeR", "PersistFile", "backgroundDefault.jpg")
            Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Authentication\LogonUI\Background", "OEMBackground", 0, RegistryValueKind.DWord)
            If System.IO.Directory.Exists(systemdir & "\oobe\info") Then
                ' Deletes the whole oobe\info tree recursively, including the backgrounds and
                ' Backup folders that Apply creates.
                System.IO.Directory.Delete(systemdir & "\oobe\info", True)
            End If

            ' The success panel and sound are reached only when all three registry and folder
            ' steps succeed; otherwise the Catch shows the error instead.
            Panel2.Visible = True
            Label3.Text = My.Settings.TextRestore
            My.Computer.Audio.PlaySystemSound(Media.SystemSounds.Asterisk)
        Catch ex As Exception
            MsgBox("Restore Failed!" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, "Restore Failed!")
        End Try
    End Sub

    'Functions About Form Load'
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any failing statement in Load is skipped and the next one runs, so a missing registry
        ' key or image does not stop the form from opening.
        On Error Resume Next
        Dim paths As String = GetPath().Trim
        ' For a buffer holding "C:\Windows", a null and then spaces, Trim removes the spaces,
        ' TrimEnd removes the null, and the result is "C:\Windows\".
        Dim ruta As String = paths.TrimEnd(Chr(0)) + "\"
        Dim defaultuserpic As String = "C:\ProgramData\Microsoft\User Account Pictures\user.bmp"

        ' Overwrites the stored value on every load, so the read on the next line always returns
        ' the built-in default picture path.
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\7LogoNChangeR\UserAccountPictures", "UserAccount", defaultuserpic)
        'Picture of Default User on Windows 7'
        PictureBox2.ImageLocation = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\7LogoNChangeR\UserAccountPictures", "UserAccount", defaultuserpic)
        PictureBox1.ImageLocation = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\7LogoNChangeR", "PersistFile", "")

        ' Replaces the path assigned just above, so the preview always points at the installed
        ' backgroundDefault.jpg.
        PictureBox1.ImageLocation = ruta & "System32\oobe\info\backgrounds\backgroundDefault.jpg"

        ' Without the oobe\info folder there is no custom image, so the Windows 7 resource is
        ' shown as the background image instead.
        If Not My.Computer.FileSystem.DirectoryExists(ruta & "System32\oobe\info") Then
            PictureBox1.BackgroundImage = My.Resources.Windows7
        End If

        Label2.Text = My.Computer.Info.OSFullName
        FileSelectionBox.Text = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\7LogoNChangeR", "PersistFile", "")
        ' A missing value falls back to 0, which leaves the checkbox cleared.
        Dim usebgpic As Integer = My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Authentication\LogonUI\Background", "OEMBackground", 0)
        If usebgpic > 0 Then
            UseScreenCheck.Checked = True
        Else
            UseScreenCheck.Checked = False
        End If


        'Preguntar que sistema operativo dice ser y aceptar.'
        systemdir = Environment.GetEnvironmentVariable("windir") & "\system32"
        ' Load only warns here and continues. Apply repeats the check and stops.
        If (Not My.Computer.Info.OSFullName.StartsWith("Microsoft Windows 7")) Then
            MessageBox.Show("You must be running Microsoft Windows 7 for use 7LogonChangeR ", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
        Else

        End If
    End Sub

    'Function Set New Background'
    Private Sub ButtonBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonBrowse.Click
        Dim openDialog As New OpenFileDialog
        openDialog.Title = "Select Image"
        openDialog.Filter = "JPEG Image(*.jpg)|*.jpg"

        Dim result As DialogResult = openDialog.ShowDialog()

        ' Resume Next covers a cancelled dialog: the load from an empty FileName fails, and the
        ' preview keeps its current image.
        On Error Resume Next
        PictureBox1.Image = Bitmap.FromFile(openDialog.FileName)

        My.Settings.Save()

        ' Only a confirmed selection updates the path box and runs Apply right away.
        If result = DialogResult.OK Then

            FileSelectionBox.Text = openDialog.FileName
            Button3.PerformClick()

        End If
    End Sub

    'Function Close Application Exit'
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Ends the whole application, not just this form.
        Application.Exit()
    End Sub

    'Function Apply'
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Apply refuses to write anything outside Windows 7, unlike Load, which only warns.
        If (Not My.Computer.Info.OSFullName.StartsWith("Microsoft Windows 7")) Then
            MessageBox.Show("You must be running Microsoft Windows 7 for use 7LogonChangeR ", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error, MessageBoxDefaultButton.Button1)
            Exit Sub
        End If
        Dim paths As String = GetPath().Trim
        Dim ruta As String = paths.TrimEnd(Chr(0)) + "\"

        Dim usebgpic As Integer

        'Do We have a valid backgrounds folder?
        If Not My.Computer.FileSystem.DirectoryExists(ruta & "System32\oobe\info") Then
            ' The folders are created parent first (info, then backgrounds, then Backup), so each
            ' check sees its parent already in place.
            My.Computer.FileSystem.CreateDirectory(ruta & "System32\oobe\info")
        End If
        If Not My.Computer.FileSystem.DirectoryExists(ruta & "System32\oobe\info\backgrounds") Then
            My.Computer.FileSystem.CreateDirectory(ruta & "System32\oobe\info\backgrounds")
        End If
        If Not My.Computer.FileSystem.DirectoryExists(ruta & "System32\oobe\info\backgrounds\Backup") Then
            My.Computer.FileSystem.CreateDirectory(ruta & "System32\oobe\info\backgrounds\Backup")
        End If

        'Is there a valid file name?
        If FileSelectionBox.Text.Trim = vbNullString Then
            ' Choosing Yes opens Browse, which on OK runs Apply again with the new path. The Exit
            ' Sub below then ends this outer call so it does nothing further.
            Dim result As DialogResult = MessageBox.Show("No Picture Selected, You like select a picture now?", "No Picture Selected", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
            Select Case result
                Case Windows.Forms.DialogResult.Yes
                    ButtonBrowse_Click(Me, e)
                Case Windows.Forms.DialogResult.No
                    Exit Sub
            End Select
            Exit Sub
        End If

        ' A typed or stale path that no longer exists is rejected before any image loading.
        If Not My.Computer.FileSystem.FileExists(FileSelectionBox.Text) Then
            MessageBox.Show("The image file specified does not exist, Please Select other picture file.", "Error - File Not Found", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        'Begin file check...
        'Part one - Check the filesize of the JPEG this is done my converting an incoming image.
        Dim fileCheck As FileInfo
        Dim newFile As String
        Try
            ' The source is re-encoded to a temporary JPEG so the size check measures what will
            ' actually be written, not the source file.
            newFile = FileIO.FileSystem.GetTempFileName
            Using bmp As New Bitmap(FileSelectionBox.Text)
                bmp.Save(newFile, System.Drawing.Imaging.ImageFormat.Jpeg)
            End Using
            fileCheck = New FileInfo(newFile)

            ' 262144 bytes is 256 KB. A 300,000-byte result goes past it, the temporary file is
            ' deleted and Form4 is shown; a 200,000-byte result continues.
            If fileCheck.Length > 262144 Then
                If fileCheck.Exists Then

                    fileCheck.Delete()
                End If
                ' Form4 is modal and Apply ends after it, so nothing is written for an oversized
                ' image.
                Form4.ShowDialog()
                Exit Sub
            End If
            If fileCheck.Exists Then
                fileCheck.Delete()
            End If
        Catch ex As Exception
            ' Any failure to load or convert the image ends Apply, before anything is written.
            If File.Exists(newFile) Then File.Delete(newFile)
            MessageBox.Show("7logonChanger Not support the Image format . 7LogoNChangeR cannot convert it to .JPG Format For Change The Logon Background . Please select another Image Format.", "Error - Incorrect Format", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        ' The checkbox maps to 1 or 0. Registry.SetValue stores this Integer as a DWORD.
        If UseScreenCheck.Checked Then
            usebgpic = 1
        Else
            usebgpic = 0
        End If
        My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Authentication\LogonUI\Background", "OEMBackground", usebgpic)

        Dim strpic As String
        Try
            ' The image always goes to the fixed file backgroundDefault.jpg under
            ' System32\oobe\info\backgrounds, and any existing file there is deleted first.
            strpic = ruta & "System32\oobe\info\backgrounds\backgroundDefault.jpg"
            Using bmp As New Bitmap(FileSelectionBox.Text)
                If My.Computer.FileSystem.FileExists(strpic) Then
                    My.Computer.FileSystem.DeleteFile(strpic)
                End If

                ' The source is encoded again here instead of copying the temporary file, which
                ' was already deleted after the size check.
                bmp.Save(strpic, System.Drawing.Imaging.ImageFormat.Jpeg)
            End Using
            ' Saved only after the JPEG write succeeds, so the path Load shows next time matches
            ' the last successful apply.
            My.Computer.Registry.SetValue("HKEY_LOCAL_MACHINE\SOFTWARE\7LogoNChangeR", "PersistFile", FileSelectionBox.Text)


        Catch ex As Exception

            MessageBox.Show("7logonChanger Not support the Image format . 7LogoNChangeR cannot convert it to .JPG Format For Change The Logon Background . Please select another Image Format.", "Error - Incorrect Format", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub


        End Try

        ' The success panel is shown and the Restore panel hidden, so at most one of them is
        ' visible after Apply.
        Panel1.Visible = True
        Panel2.Visible = False
        Label1.Text = My.Settings.TextNotification
        My.Computer.Audio.Play(My.Resources.notify, AudioPlayMode.Background)

        ' The preview shows the source image, not the saved JPEG. The image it replaces is released.
        Dim oldImage As Image = PictureBox1.Image
        ' Image.FromFile keeps the source file open while the preview uses it.
        PictureBox1.Image = Image.FromFile(FileSelectionBox.Text)
        If oldImage IsNot Nothing Then oldImage.Dispose()

    End Sub

    'Function Preview Logon for Button'
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Locking the workstation shows the logon screen, where the new background can be seen.
        System.Diagnostics.Process.Start("rundll32.exe", "user32.dll,LockWorkStation")

    End Sub

    'Function About for Button'
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Form2.Show()
    End Sub

    'Function Close for Button on Restore Panel'
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Panel2.Visible = False
    End Sub

    ' Toolbar - Close Button'
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Me.Close()
    End Sub

    ' Toolbar - About Button'
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Form2.Show()
    End Sub

    ' ToolStrip - Button Set New Background'
    Private Sub SetBackground_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SetBackground.Click
        ButtonBrowse.PerformClick()
    End Sub

    'Strip toolbar - Toolstripbutton - Button Preview on ToolbarStrip
    Private Sub PreviewLogonBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreviewLogonBtn.Click
        Button5.PerformClick()
    End Sub

    'Strip toolbar - Toolbutton - Default Background
    Private Sub RestoreBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RestoreBtn.Click
        ' Restore reports its own errors, but the panel and preview are reset here even when
        ' Restore failed.
        Restore()
        Panel1.Visible = False
        PictureBox1.Image = My.Resources.Windows7
    End Sub

    'Form Settigs'
    Private Sub SettingsButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SettingsButton.Click
        Form3.ShowDialog()
    End Sub

    'Strip ToolBar button About'
    Private Sub AboutBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutBtn.Click
        Form2.ShowDialog()
    End Sub

    'Strip Toolbar button Close'
    Private Sub CloseBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CloseBtn.Click
        Me.Close()
    End Sub

    'Panel For Success Claim'
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Panel1.Visible = False
    End Sub
    'Show Context Menu for Save'
    Private Sub PictureBox1_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PictureBox1.Click
        ' Only a right click opens the menu. Screen coordinates are made relative to the form's
        ' top-left corner, shifted by fixed offsets.
        If e.Button = Windows.Forms.MouseButtons.Right Then

            ' Displays a context menu at the current position of mouse
            ContextMenu1.Show(Me, New Point(Control.MousePosition.X - Me.Location.X - 5, Control.MousePosition.Y - Me.Location.Y - 23))

        End If
    End Sub
    ''' <summary>
    ''' Each menu item forwards to a toolbar button, which in turn forwards to the matching handler,
    ''' so all the behaviour stays in one place.
    ''' </summary>
    Private Sub MenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem4.Click
        SetBackground.PerformClick()
    End Sub
    Private Sub MenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem3.Click
        RestoreBtn.PerformClick()
    End Sub
    Private Sub MenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem2.Click
        PreviewLogonBtn.PerformClick()
    End Sub

    Private Sub MenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItem1.Click
        Dim sf As New SaveFileDialog
        Try
            sf.Title = "Extract Background Image"
            sf.FileName = ""
            sf.Filter = "JPEG|*.jpg"
            ' Nothing is written if the dialog is cancelled.
            If sf.ShowDialog = DialogResult.OK Then
                ' This re-encodes whatever image the preview holds as JPEG. An empty preview or a
                ' failed save is reported by the Catch below.
                PictureBox1.Image.Save(sf.FileName, System.Drawing.Imaging.ImageFormat.Jpeg)
            End If
        Catch ex As Exception
            MsgBox("Extract Failed!" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, "Extract Failed!")
        End Try
    End Sub

End Class
