' Stand-in for the name of the system that Windows 7 gives: under Mono the VB runtime answers "Unix".
' Compiled into the program only where the build does not run on Windows (see the .vbproj).
Namespace My

    Partial Friend Class MyComputer

        Private ReadOnly systemInfo As New SystemInfo

        Public Shadows ReadOnly Property Info() As SystemInfo
            Get
                Return systemInfo
            End Get
        End Property
    End Class

    Friend Class SystemInfo
        Inherits Global.Microsoft.VisualBasic.Devices.ComputerInfo

        ' The environment variable OSFullName, and what the runtime answers where that is unset.
        Public Shadows ReadOnly Property OSFullName() As String
            Get
                Dim name As String = Environment.GetEnvironmentVariable("OSFullName")
                If String.IsNullOrEmpty(name) Then
                    Return MyBase.OSFullName
                End If
                Return name
            End Get
        End Property
    End Class
End Namespace
