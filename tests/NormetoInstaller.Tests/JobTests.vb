' ******************************************************************
' * One test a job: NormetoInstaller.exe run under Mono with its
' * switches, against the local server and the stand-ins in stubs/.
Public Class JobTests
  Implements IDisposable

  Private ReadOnly oRun As New InstallerRun

  Public Sub Dispose() Implements IDisposable.Dispose
    oRun.Dispose()
  End Sub

  ' An address with a query keeps its "=" in the value and leaves the query out of the file name.
  <Theory>
  <InlineData("Application.msi")>
  <InlineData("Application.msi?v=2")>
  Public Sub Download_SavesTheFileInTheDownloadsFolder(sAddress As String)
    Dim sServed As String = oRun.AddPackage("Application.msi")

    oRun.Run($"-d \""{oRun.sURL}/{sAddress}\"" -q")

    Assert.Equal(File.ReadAllBytes(sServed), File.ReadAllBytes(Path.Combine(oRun.sDownloads, "Application.msi")))
  End Sub

  <Fact>
  Public Sub Install_GivesMsiexecThePackage()
    Dim sMSIPath As String = oRun.AddPackage("Local.msi", oRun.sHome)

    Dim sOutput As String = oRun.Run($"-install \""{sMSIPath}\"" -q")

    Assert.Contains($"msiexec: package {sMSIPath} (2048 bytes)", sOutput)
  End Sub

  <Fact>
  Public Sub Wait_InstallsOnlyAfterTheWaitedOnProcessHasEnded()
    Dim sMSIPath As String = oRun.AddPackage("Local.msi", oRun.sHome)
    Dim sWaitedOn As String = Path.Combine(oRun.sHome, "normetowaited")
    File.Copy("/bin/sleep", sWaitedOn)

    Using oWaitedOn As Process = Process.Start(sWaitedOn, "5")
      Dim sOutput As String = oRun.Run($"-i \""{sMSIPath}\"" -w normetowaited -q")

      Assert.True(oWaitedOn.HasExited, "the installer ended while the waited-on process still ran")
      Assert.Contains($"msiexec: package {sMSIPath}", sOutput)
    End Using
  End Sub

  <Fact>
  Public Sub Run_StartsTheApplicationWithDeveloperSwitch()
    Dim sMSIPath As String = oRun.AddPackage("Local.msi", oRun.sHome)
    Dim sAppExe As String = oRun.AddApplication()

    Dim sOutput As String = oRun.Run($"-i \""{sMSIPath}\"" -r \""{sAppExe}\"" -developer -q")

    Assert.Contains("application started with: /developer", sOutput)
  End Sub

  <Fact>
  Public Sub Purge_DeletesTheDownloadedInstallerAfterInstall()
    oRun.AddPackage("Application.msi")
    Dim sMSIPath As String = Path.Combine(oRun.sDownloads, "Application.msi")

    Dim sOutput As String = oRun.Run($"/download \""{oRun.sURL}/Application.msi\"" /i /purge /quiet")

    Assert.Contains($"msiexec: package {sMSIPath} (2048 bytes)", sOutput)
    Assert.False(File.Exists(sMSIPath))
  End Sub

  <Fact>
  Public Sub Quiet_WithWrongSwitch_EndsAtOnce()
    Dim sOutput As String = oRun.Run("-q -z", 10)

    Assert.DoesNotContain("msiexec", sOutput)
  End Sub

  ' The validity rules of the Startup handler: download wins over install, run only narrows
  ' validity, and a value of only spaces is invalid. Invalid switches with -q end at once.
  <Theory>
  <InlineData("-d ""   "" -i \""{0}\""")>
  <InlineData("-i ""   "" -r \""{1}\""")>
  Public Sub InvalidSwitches_EndAtOnceWithoutInstalling(sSwitches As String)
    Dim sMSIPath As String = oRun.AddPackage("Local.msi", oRun.sHome)
    Dim sAppExe As String = oRun.AddApplication()

    Dim sOutput As String = oRun.Run(String.Format(sSwitches, sMSIPath, sAppExe) & " -q", 10)

    Assert.DoesNotContain("msiexec", sOutput)
    Assert.DoesNotContain("application started", sOutput)
  End Sub

End Class
