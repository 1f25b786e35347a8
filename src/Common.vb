''' <summary>
''' Downloads an MSI package, installs it, optionally starts an application and deletes the package,
''' all driven by module-level globals that callers set first. DownloadUpdate sets gsMSIPath, which
''' RunInstaller and DeleteInstaller read, so it must run before them. RunApplication acts only when
''' gbRun is set and gsAppExe exists, and DeleteInstaller only when gbDelete is set.
''' ParseCommandLine turns a raw command line into an upper-cased key/value dictionary, and GetKeyEx
''' reads a registry value with a fallback default.
''' </summary>
Module Common

  Public gbIsIDE As Boolean = Diagnostics.Debugger.IsAttached
  Public gbIsDeveloper As Boolean = False

  Public gsCommandLine As String = ""
  Public gaCommandLine As New Dictionary(Of String, String)

  Public gsURL As String = ""
  Public gsMSIPath As String = ""
  Public gsApplication As String = ""
  Public gsAppExe As String = ""
  Public gbDL As Boolean = False
  Public gbInstall As Boolean = False
  Public gbRun As Boolean = False
  Public gbDelete As Boolean = False
  Public gbQuiet As Boolean = False
  Public gbValid As Boolean = False

  Public Function DownloadUpdate(sMSIURI As String) As Boolean

    Try
      If sMSIURI.Length > 0 Then
        gsMSIPath = $"{GetKeyEx(Microsoft.Win32.RegistryHive.CurrentUser, "Software\Microsoft\Windows\CurrentVersion\Explorer\Shell Folders", "{374DE290-123F-4565-9164-39C4925E467B}")}\{sMSIURI.Split("?"c)(0).Split("/"c).Last}"
        ' A file already at that path is reused without downloading, and True is still returned.
        If Not System.IO.File.Exists(gsMSIPath) Then
          Using webClient As New System.Net.WebClient
            webClient.DownloadFile(sMSIURI, gsMSIPath)
          End Using
        End If

        Return True
      End If

      Return False
    Catch ex As Exception
      ' Any failure, including a Nothing URI or a failed download, yields False, though gsMSIPath
      ' may already be set.
      Return False
    End Try

  End Function

  Public Sub RunInstaller()

    If System.IO.File.Exists(gsMSIPath) Then
      Using proc As New Process
        ' Run program
        proc.StartInfo.FileName = "msiexec.exe"
        ' The path is quoted so spaces in the folder name survive as one argument.
        proc.StartInfo.Arguments = $"/package ""{gsMSIPath}"""
        proc.Start()

        ' Wait for completion
        proc.WaitForExit()
      End Using
    End If

  End Sub

  Public Sub RunApplication()

    If gbRun = True AndAlso System.IO.File.Exists(gsAppExe) Then
      System.Threading.Thread.Sleep(1500)

      Using proc As New Process
        ' Run program
        proc.StartInfo.FileName = gsAppExe
        If gbIsDeveloper Then
          proc.StartInfo.Arguments = "/developer"
        End If
        ' With shell execution off, gsAppExe is started directly as an executable.
        proc.StartInfo.UseShellExecute = False
        proc.Start()

        ' Do not wait for completion
      End Using
    End If

  End Sub

  Public Sub DeleteInstaller()

    If gbDelete = True AndAlso System.IO.File.Exists(gsMSIPath) Then
      System.IO.File.Delete(gsMSIPath)
    End If

  End Sub

  <Diagnostics.DebuggerStepThrough()>
  Public Function ParseCommandLine(ByVal sCommandLine As String, Optional ByVal bStripQuotes As Boolean = False) As Dictionary(Of String, String)

    Try
      Dim aRV As New Dictionary(Of String, String)
      If (sCommandLine.Length > 0) Then
        ' Skips ".exe" plus one character, usually a closing quote or space; without ".exe",
        ' IndexOf gives -1 and the first four characters are dropped.
        sCommandLine = sCommandLine.Substring(sCommandLine.IndexOf(".exe", StringComparison.OrdinalIgnoreCase) + 5).Trim

        Dim bQuotes As Boolean = False
        Dim sbCommandLine As New Text.StringBuilder

        For Each sCharacter As String In sCommandLine
          ' Replace special characters enclosed in quotes
          If sCharacter = ControlChars.Quote Then bQuotes = Not bQuotes
          ' Dashes and slashes inside quotes become placeholders so they are not split as
          ' switches, then are restored after splitting.
          If sCharacter = "-" Then If bQuotes Then sCharacter = "¥"
          If sCharacter = "/" Then If bQuotes Then sCharacter = "ƒ"

          sbCommandLine.Append(sCharacter)
        Next

        ' Clean up
        sCommandLine = sbCommandLine.ToString.Replace("--", "·").Replace("-", "·").Replace("/", "·")
        sCommandLine = sCommandLine.Replace("¥", "-").Replace("ƒ", "/")

        Dim aEntries() As String = sCommandLine.Split("·"c)

        ' Index 0 holds text before the first switch and is ignored.
        For n As Integer = 1 To aEntries.GetUpperBound(0)
          Dim sEntry As String = aEntries(n).Trim
          Dim aKeys() As String

          With sEntry
            ' An "=" in the first word splits key from value, otherwise the first space does,
            ' otherwise the value is a single space: "-Mode=Fast run" gives MODE and "Fast run",
            ' "/q" gives Q and " ".
            If .Split(" "c)(0).Contains("=") Then
              sEntry = $"{ .Substring(0, .IndexOf("="c))}·{ .Substring(.IndexOf("="c) + 1)}"
            ElseIf .Contains(" ") Then
              sEntry = $"{ .Substring(0, .IndexOf(" "c))}·{ .Substring(.IndexOf(" "c) + 1)}"
            Else
              sEntry = $"{sEntry}· "
            End If
          End With

          aKeys = sEntry.Split("·"c)

          If bStripQuotes Then
            Dim sValue As String = aKeys(1)
            If sValue.Length > 0 AndAlso sValue.Substring(0, 1) = ControlChars.Quote Then
              ' Keeps text between the opening quote and the last quote, so "C:\a b" in quotes
              ' becomes C:\a b.
              aKeys(1) = sValue.Substring(1, If(sValue.LastIndexOf(ControlChars.Quote) > 0, sValue.LastIndexOf(ControlChars.Quote), sValue.Length) - 1)
            End If
          End If

          ' Keys are upper-cased and a repeated key overwrites the earlier value.
          aRV(aKeys(0).ToUpper) = aKeys(1)
        Next n
      End If
      Return aRV
    Catch ex As Exception
      ' Any exception, such as a Nothing command line, returns an empty dictionary.
      Return New Dictionary(Of String, String)
    End Try

  End Function

  <Diagnostics.DebuggerStepThrough()>
  Public Function GetKeyEx(ByVal oHive As Microsoft.Win32.RegistryHive, ByVal sSubKey As String, ByVal sProperty As String, Optional ByVal sDefault As String = "") As String

    Dim sRV As String = sDefault

    Try
      If (sSubKey.Length > 0) Then
        Dim oBase As Microsoft.Win32.RegistryKey
        Dim oKey As Microsoft.Win32.RegistryKey

        Select Case oHive
          Case Microsoft.Win32.RegistryHive.ClassesRoot
            oBase = Microsoft.Win32.Registry.ClassesRoot
          Case Microsoft.Win32.RegistryHive.CurrentConfig
            oBase = Microsoft.Win32.Registry.CurrentConfig
          Case Microsoft.Win32.RegistryHive.CurrentUser
            oBase = Microsoft.Win32.Registry.CurrentUser
          Case Microsoft.Win32.RegistryHive.DynData
            ' DynData maps to the PerformanceData root.
            oBase = Microsoft.Win32.Registry.PerformanceData
          Case Microsoft.Win32.RegistryHive.LocalMachine
            oBase = Microsoft.Win32.Registry.LocalMachine
          Case Microsoft.Win32.RegistryHive.PerformanceData
            oBase = Microsoft.Win32.Registry.PerformanceData
          Case Microsoft.Win32.RegistryHive.Users
            oBase = Microsoft.Win32.Registry.Users
          Case Else
            oBase = Microsoft.Win32.Registry.CurrentUser
        End Select

        oKey = oBase.OpenSubKey(sSubKey)
        If oKey IsNot Nothing Then
          ' A missing value returns sDefault through GetValue.
          sRV = oKey.GetValue(sProperty, sDefault).ToString
          oKey.Close()
        End If
      End If
    Catch ex As Exception
    End Try

    ' Errors are swallowed, so callers get sDefault whenever the key cannot be opened or read.
    Return sRV

  End Function

End Module
