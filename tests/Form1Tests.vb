'Each test works one job of Form1 through its toolbar, right-click menu and buttons.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class Form1Tests
    Implements IDisposable

    ''' <summary>
    ''' This is the OSFullName the test process started with. My.Computer.Info.OSFullName reports
    ''' this variable when it is set, and Dispose puts it back after tests that override it.
    ''' </summary>
    Private ReadOnly systemName As String = Environment.GetEnvironmentVariable("OSFullName")

    ''' <summary>
    ''' xUnit builds a new instance for each test, so every test starts with no oobe folder, the
    ''' logon flag at 0 and an empty stored path.
    ''' </summary>
    Public Sub New()
        If Directory.Exists(WindowsPath("oobe")) Then Directory.Delete(WindowsPath("oobe"), True)
        Registry.SetValue(LogonKey, "OEMBackground", 0)
        Registry.SetValue(ProgramKey, "PersistFile", "")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' Every open window is disposed, including any a failing test left behind. ToList copies
        ' OpenForms first because disposing a form removes it from that collection.
        For Each form As Form In Application.OpenForms.Cast(Of Form).ToList()
            form.Dispose()
        Next
        Environment.SetEnvironmentVariable("OSFullName", systemName)
    End Sub

    ''' <summary>
    ''' This is MySettings.Default, the one settings instance that Form3 writes through My.Settings,
    ''' so Reload and Reset here act on the values the forms see.
    ''' </summary>
    Private Shared ReadOnly Property Settings As _7LogoNChangeR_INC.My.MySettings
        Get
            Return _7LogoNChangeR_INC.My.MySettings.Default
        End Get
    End Property

    <Fact>
    Public Sub StartShowsSystemStoredPictureAndFlag_AndWarnsOffWindows7()
        ' With a stored path and the flag at 1, Load should show that path, tick the check box and
        ' draw a preview.
        Registry.SetValue(ProgramKey, "PersistFile", "/pictures/mine.jpg")
        Registry.SetValue(LogonKey, "OEMBackground", 1)
        Dim form As Form1 = Start()
        Assert.Equal(systemName, form.Label2.Text)
        Assert.Equal("/pictures/mine.jpg", form.FileSelectionBox.Text)
        Assert.True(form.UseScreenCheck.Checked)
        Assert.NotNull(form.PictureBox1.BackgroundImage)
        form.Dispose()

        Registry.SetValue(LogonKey, "OEMBackground", 0)
        ' Reporting Unix as the system name makes Load open a box titled Error, which Start
        ' closes; with the flag now 0, the check box stays clear.
        Environment.SetEnvironmentVariable("OSFullName", "Unix")
        Assert.False(Start(warning:="Error").UseScreenCheck.Checked)
    End Sub

    <Fact>
    Public Sub SetBackgroundImagePicksPreviewsAndAppliesTheFile()
        Dim form As Form1 = Start()
        Dim file As String = Picture(64, 48)
        ' MenuItem4 opens a dialog titled Select Image; Choose types the generated file name and
        ' presses Open.
        Assert.Equal("Select Image", Answering(Sub() form.MenuItem4.PerformClick(), Sub(box) Choose(box, file)))
        Assert.Equal(file, form.FileSelectionBox.Text)
        Assert.Equal(New Size(64, 48), form.PictureBox1.Image.Size)
        Assert.True(IO.File.Exists(InstalledJpeg))
        Assert.True(form.Panel1.Visible)

        'Picking again stores the settings: the texts read before stay the texts stored.
        Answering(Sub() form.MenuItem4.PerformClick(), Sub(box) Choose(box, file))
        ' Reload drops the cached values and rereads what was saved, so this checks the stored
        ' text rather than the one in memory.
        Settings.Reload()
        Assert.Equal("Background Image Applied SuccesFully!", Settings.TextNotification)
    End Sub

    <Fact>
    Public Sub ApplyWritesTheJpegAndFlag_AndRefusesWhatItChecks()
        Dim form As Form1 = Start()
        ' Each apply clicks Button3, and Answering returns the title of any box that the click
        ' opens.
        Dim apply As Action = Sub() form.Button3.PerformClick()

        ' The refusals come in this order: wrong system, empty box, missing file, oversized
        ' picture. None of them may leave a JPEG, a stored path or a shown panel behind.
        Environment.SetEnvironmentVariable("OSFullName", "Unix")
        form.FileSelectionBox.Text = Picture(64, 48)
        Assert.Equal("Error", Answering(apply, Sub(box) Press(box, "OK")))
        Environment.SetEnvironmentVariable("OSFullName", systemName)
        form.FileSelectionBox.Text = ""
        Assert.Equal("No Picture Selected", Answering(apply, Sub(box) Press(box, "No")))
        form.FileSelectionBox.Text = "/nowhere/missing.jpg"
        Assert.Equal("Error - File Not Found", Answering(apply, Sub(box) Press(box, "OK")))
        ' Random noise barely compresses, so the 1200x900 picture becomes large enough to be
        ' refused.
        form.FileSelectionBox.Text = Picture(1200, 900, noise:=True)
        Assert.Equal("Picture Too Large", Answering(apply, Sub(box) Press(box, "OK")))
        Assert.False(IO.File.Exists(InstalledJpeg))
        Assert.Equal("", Registry.GetValue(ProgramKey, "PersistFile", Nothing))
        Assert.False(form.Panel1.Visible)

        Dim file As String = Picture(64, 48)
        form.FileSelectionBox.Text = file
        form.UseScreenCheck.Checked = True
        ' A successful apply opens no modal box, so Answering returns Nothing; the close handler
        ' only guards against a hang.
        Assert.Null(Answering(apply, Sub(box) box.Close()))
        ' Using releases the lock that Image.FromFile keeps on the installed JPEG, so the next
        ' constructor can delete the folder.
        Using installed As Image = Image.FromFile(InstalledJpeg)
            Assert.Equal(ImageFormat.Jpeg, installed.RawFormat)
            Assert.Equal(New Size(64, 48), installed.Size)
        End Using
        Assert.Equal(1, Registry.GetValue(LogonKey, "OEMBackground", Nothing))
        Assert.Equal(file, Registry.GetValue(ProgramKey, "PersistFile", Nothing))
        Assert.True(form.Panel1.Visible)
        Assert.Equal(Settings.TextNotification, form.Label1.Text)

        ' Applying with the box cleared writes the flag back to 0.
        form.UseScreenCheck.Checked = False
        apply()
        Assert.Equal(0, Registry.GetValue(LogonKey, "OEMBackground", Nothing))
    End Sub

    <Fact>
    Public Sub RestoreDefaultRemovesTheBackgroundAndClearsTheFlag()
        ' These lines set up an installed background with the flag on, as an earlier apply would
        ' leave it.
        Directory.CreateDirectory(WindowsPath("oobe", "info", "backgrounds"))
        IO.File.Copy(Picture(64, 48), InstalledJpeg)
        Registry.SetValue(LogonKey, "OEMBackground", 1)
        Dim form As Form1 = Start()
        form.Panel1.Visible = True
        ' MenuItem3 must remove the whole info folder, not just the JPEG.
        form.MenuItem3.PerformClick()
        Assert.False(Directory.Exists(WindowsPath("oobe", "info")))
        Assert.Equal(0, Registry.GetValue(LogonKey, "OEMBackground", Nothing))
        Assert.Equal("backgroundDefault.jpg", Registry.GetValue(ProgramKey, "PersistFile", Nothing))
        Assert.True(form.Panel2.Visible)
        Assert.False(form.Panel1.Visible)
        Assert.Equal(Settings.TextRestore, form.Label3.Text)
    End Sub

    <Fact>
    Public Sub PreviewLogonLocksTheWorkstation()
        ' A unique temp folder holds a shell script named rundll32.exe that writes its arguments
        ' to the file named by called.
        Dim folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "rundll32-" & Guid.NewGuid().ToString("N"))).FullName
        Dim called As String = Path.Combine(folder, "called")
        IO.File.WriteAllText(Path.Combine(folder, "rundll32.exe"), $"#!/bin/sh{vbLf}echo ""$*"" > '{called}'{vbLf}")
        ' The script must be executable to run by name.
        Process.Start("chmod", $"+x ""{folder}/rundll32.exe""").WaitForExit()
        Dim searchPath As String = Environment.GetEnvironmentVariable("PATH")
        ' Putting the folder first on PATH makes the program's rundll32 call find the script;
        ' Finally restores PATH even when an assertion fails.
        Environment.SetEnvironmentVariable("PATH", folder & ":" & searchPath)
        Try
            Start().MenuItem2.PerformClick()
            ' The script runs in its own process, so the test polls up to 100 times at 50 ms,
            ' about 5 seconds, for its output.
            Dim waited As Integer = 0
            While Not IO.File.Exists(called) AndAlso waited < 100
                Threading.Thread.Sleep(50)
                waited += 1
            End While
            Assert.Equal("user32.dll,LockWorkStation", IO.File.ReadAllText(called).Trim())
        Finally
            Environment.SetEnvironmentVariable("PATH", searchPath)
        End Try
    End Sub

    <Fact>
    Public Sub ExtractBackgroundImageSavesTheShownPictureAsJpeg()
        Directory.CreateDirectory(WindowsPath("oobe", "info", "backgrounds"))
        IO.File.Copy(Picture(64, 48), InstalledJpeg)
        ' The installed JPEG is 64x48 and PersistFile names a 32x24 picture, so a 64x48 result
        ' shows that the installed picture was saved.
        Registry.SetValue(ProgramKey, "PersistFile", Picture(32, 24))
        Dim form As Form1 = Start()
        Dim saved As String = Path.Combine(Path.GetTempPath(), "extracted.jpg")
        ' Deleting first keeps a file from an earlier run from passing the check; File.Delete does
        ' nothing when the file is absent.
        IO.File.Delete(saved)
        Assert.Equal("Extract Background Image", Answering(Sub() form.MenuItem1.PerformClick(), Sub(box) Choose(box, saved)))
        Using extracted As Image = Image.FromFile(saved)
            Assert.Equal(ImageFormat.Jpeg, extracted.RawFormat)
            Assert.Equal(New Size(64, 48), extracted.Size)
        End Using
    End Sub

    <Fact>
    Public Sub SettingsStoredOnOkAreTheTextsOfTheNextPanels_CancelStoresNothing()
        Dim form As Form1 = Start()
        Dim settingsBox As Action = Sub() form.SettingsButton.PerformClick()
        Try
            ' OK in Form3 saves both texts; the later Cancel edit must not replace the restore
            ' text.
            Answering(settingsBox, Sub(box)
                                       CType(box, Form3).TextNotificationBox.Text = "Applied, test"
                                       CType(box, Form3).TextRestoreBox.Text = "Restored, test"
                                       Press(box, "OK")
                                   End Sub)
            Answering(settingsBox, Sub(box)
                                       CType(box, Form3).TextRestoreBox.Text = "Cancelled"
                                       Press(box, "Cancel")
                                   End Sub)
            ' Apply and restore should then show the saved texts on their panels.
            form.FileSelectionBox.Text = Picture(64, 48)
            form.Button3.PerformClick()
            Assert.Equal("Applied, test", form.Label1.Text)
            form.RestoreBtn.PerformClick()
            Assert.Equal("Restored, test", form.Label3.Text)
        Finally
            ' Reset returns the settings to their defaults so that later tests see the original
            ' texts.
            Settings.Reset()
        End Try
    End Sub

    <Fact>
    Public Sub AboutShowsTheVersion_CloseEndsTheWindow_PanelsClose()
        Dim form As Form1 = Start()
        Dim version As String = Nothing
        Answering(Sub() form.AboutBtn.PerformClick(), Sub(box)
                                                           ' The label is read inside the answer, while Form2
                                                           ' is still open, before OK closes it.
                                                           version = CType(box, Form2).LabelVersion.Text
                                                           Press(box, "OK")
                                                       End Sub)
        Assert.Equal("Version 5.0", version)

        form.Panel1.Visible = True
        form.Panel2.Visible = True
        ' Button6 and Button7 are the close buttons of Panel1 and Panel2.
        form.Button6.PerformClick()
        form.Button7.PerformClick()
        Assert.False(form.Panel1.Visible)
        Assert.False(form.Panel2.Visible)

        form.CloseBtn.PerformClick()
        ' CloseBtn must dispose the form, not only hide it.
        Assert.True(form.IsDisposed)
    End Sub
End Class
