' ******************************************************************
' * Test helper: runs the built NormetoInstaller.exe under Mono as a
' * user would, with stubs/ on PATH, HOME in a temporary folder whose
' * Downloads folder the stand-in has set, and a local HTTP server
' * (python3 -m http.server on 127.0.0.1) serving the packages.
Public Class InstallerRun
  Implements IDisposable

  Public ReadOnly sHome As String = Path.Combine(Path.GetTempPath(), "normeto-" & Guid.NewGuid.ToString("N"))
  Public ReadOnly sDownloads As String = Path.Combine(sHome, "Downloads")
  Public ReadOnly sServed As String = Path.Combine(sHome, "served")
  Public ReadOnly sURL As String
  Private ReadOnly sStubs As String
  Private ReadOnly oServer As Process

  Public Sub New()
    Directory.CreateDirectory(sServed)

    sStubs = AppDomain.CurrentDomain.BaseDirectory
    Do Until File.Exists(Path.Combine(sStubs, "stubs", "msiexec.exe"))
      sStubs = Path.GetDirectoryName(sStubs.TrimEnd("/"c))
    Loop
    sStubs = Path.Combine(sStubs, "stubs")
    Using oSetFolder As Process = Process.Start(NewStartInfo(Path.Combine(sStubs, "set-downloads-folder"), sDownloads))
      oSetFolder.WaitForExit()
    End Using

    Dim oPort As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
    oPort.Start()
    Dim iPort As Integer = CType(oPort.LocalEndpoint, Net.IPEndPoint).Port
    oPort.Stop()
    sURL = $"http://127.0.0.1:{iPort}"
    oServer = Process.Start(NewStartInfo("python3", $"-m http.server {iPort} --bind 127.0.0.1 --directory ""{sServed}"""))
    For n As Integer = 1 To 100
      Try
        Using oClient As New Net.Sockets.TcpClient("127.0.0.1", iPort)
        End Using
        Exit For
      Catch ex As Net.Sockets.SocketException
        Threading.Thread.Sleep(100)
      End Try
    Next n
  End Sub

  Private Function NewStartInfo(sFileName As String, sArguments As String) As ProcessStartInfo
    Dim oInfo As New ProcessStartInfo(sFileName, sArguments) With {.UseShellExecute = False, .RedirectStandardOutput = True}
    oInfo.EnvironmentVariables("HOME") = sHome
    oInfo.EnvironmentVariables("PATH") = sStubs & ":" & Environment.GetEnvironmentVariable("PATH")
    oInfo.EnvironmentVariables("MONO_IOMAP") = "all"
    Return oInfo
  End Function

  ''' <summary>
  ''' Writes a package of random bytes into the folder that the server serves, or into another.
  ''' </summary>
  Public Function AddPackage(sName As String, Optional sFolder As String = Nothing) As String
    Dim aBytes(2047) As Byte
    Call New Random().NextBytes(aBytes)
    Dim sPath As String = Path.Combine(If(sFolder, sServed), sName)
    File.WriteAllBytes(sPath, aBytes)
    Return sPath
  End Function

  ''' <summary>
  ''' Writes an application that prints the switches that it was started with.
  ''' </summary>
  Public Function AddApplication() As String
    Dim sAppExe As String = Path.Combine(sHome, "Application.exe")
    File.WriteAllText(sAppExe, "#!/bin/sh" & vbLf & "echo ""application started with: $*""" & vbLf)
    Process.Start("chmod", $"+x ""{sAppExe}""").WaitForExit()
    Return sAppExe
  End Function

  ''' <summary>
  ''' Starts NormetoInstaller.exe with the switches given (each value with its quotes kept, as a
  ''' POSIX shell passes '"value"'), fails unless it ends in time, and returns what it and the
  ''' programs that it started printed.
  ''' </summary>
  Public Function Run(sSwitches As String, Optional iSeconds As Integer = 30) As String
    Dim sExe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "NormetoInstaller.exe")
    Using oProc As Process = Process.Start(NewStartInfo("mono", $"""{sExe}"" {sSwitches}"))
      Dim oOutput = oProc.StandardOutput.ReadToEndAsync()
      If Not oProc.WaitForExit(iSeconds * 1000) Then
        oProc.Kill()
        Assert.Fail($"NormetoInstaller.exe {sSwitches} did not end within {iSeconds} s")
      End If
      Return oOutput.Result
    End Using
  End Function

  Public Sub Dispose() Implements IDisposable.Dispose
    oServer.Kill()
    oServer.Dispose()
    Directory.Delete(sHome, True)
  End Sub

End Class
