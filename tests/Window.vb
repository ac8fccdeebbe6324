'Works Form1 as a person would: shows it, answers the modal boxes it opens, and reads the
'stand-in Windows 7 (stubs/windows) where the program leaves its results.
Friend Module Window
    Public Const LogonKey As String = "HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\Authentication\LogonUI\Background"
    Public Const ProgramKey As String = "HKEY_LOCAL_MACHINE\SOFTWARE\7LogoNChangeR"

    Public Function WindowsPath(ParamArray parts() As String) As String
        Return Path.Combine(Environment.GetEnvironmentVariable("windir"), "System32", Path.Combine(parts))
    End Function

    Public ReadOnly Property InstalledJpeg As String
        Get
            Return WindowsPath("oobe", "info", "backgrounds", "backgroundDefault.jpg")
        End Get
    End Property

    'Form1 as the program starts it, shown, its Load run; the title of a box that Load opens (it is
    'closed) must be warning.
    Public Function Start(Optional ByVal warning As String = Nothing) As Form1
        Dim form As Form1 = CType(New Program().CreateMainForm(), Form1)
        Assert.Equal(warning, Answering(Sub() form.Show(), Sub(box) box.Close()))
        Return form
    End Function

    Private Class Program
        Inherits _7LogoNChangeR_INC.My.MyApplication

        Public Function CreateMainForm() As Form
            OnCreateMainForm()
            Return MainForm
        End Function
    End Class

    'Runs action and answers the modal box that it opens; returns the box's title, or Nothing.
    Public Function Answering(ByVal action As Action, ByVal answer As Action(Of Form)) As String
        Dim title As String = Nothing
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim box As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Modal)
                                   If box IsNot Nothing Then
                                       timer.Stop()
                                       title = box.Text
                                       answer(box)
                                   End If
                               End Sub
        timer.Start()
        action()
        timer.Dispose()
        Return title
    End Function

    Public Sub Press(ByVal box As Form, ByVal text As String)
        box.Controls.OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = text).PerformClick()
    End Sub

    'Types name into an open or save box and presses its Open or Save button.
    Public Sub Choose(ByVal box As Form, ByVal name As String)
        box.Controls.OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = name
        box.Controls.OfType(Of Button).First(Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
    End Sub

    'A JPEG picture of the given size; noise makes it large once converted.
    Public Function Picture(ByVal width As Integer, ByVal height As Integer, Optional ByVal noise As Boolean = False) As String
        Dim file As String = Path.Combine(Path.GetTempPath(), $"picture{width}x{height}.jpg")
        Dim random As New Random(7)
        Using bmp As New Bitmap(width, height)
            For y As Integer = 0 To height - 1
                For x As Integer = 0 To width - 1
                    bmp.SetPixel(x, y, If(noise, Color.FromArgb(random.Next(&H1000000) Or &HFF000000), Color.SteelBlue))
                Next
            Next
            bmp.Save(file, ImageFormat.Jpeg)
        End Using
        Return file
    End Function
End Module
