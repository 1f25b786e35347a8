' Reads the process command line at application startup, parses it into a switch dictionary and
' copies each recognised switch into shared global fields for later code to read. Short and long
' spellings feed the same field, and the collected values then decide the validity flag.
Namespace My
Partial Class MyApplication
    <DebuggerStepThrough()>
    Private Sub MyApplication_Startup(sender As Object, oStartup As ApplicationServices.StartupEventArgs) Handles Me.Startup
        gsCommandLine = Environment.CommandLine
        gaCommandLine = Common.ParseCommandLine(gsCommandLine, True)

        ' Each option pair uses ElseIf, so when both spellings are given the short one wins and
        ' the long one is ignored.
        If gaCommandLine.ContainsKey("D") Then
            gsURL = gaCommandLine("D").Trim()
            gbDL = True
        ElseIf gaCommandLine.ContainsKey("DOWNLOAD") Then
            gsURL = gaCommandLine("DOWNLOAD").Trim()
            gbDL = True
        End If

        If gaCommandLine.ContainsKey("I") Then
            gsMSIPath = gaCommandLine("I").Trim()
            gbInstall = True
        ElseIf gaCommandLine.ContainsKey("INSTALL") Then
            gsMSIPath = gaCommandLine("INSTALL").Trim()
            gbInstall = True
        End If

        ' Wait only records the application name and, unlike the other options, sets no flag.
        If gaCommandLine.ContainsKey("W") Then
            gsApplication = gaCommandLine("W").Trim()
        ElseIf gaCommandLine.ContainsKey("WAIT") Then
            gsApplication = gaCommandLine("WAIT").Trim()
        End If

        If gaCommandLine.ContainsKey("R") Then
            gsAppExe = gaCommandLine("R").Trim()
            gbRun = True
        ElseIf gaCommandLine.ContainsKey("RUN") Then
            gsAppExe = gaCommandLine("RUN").Trim()
            gbRun = True
        End If

        If gaCommandLine.ContainsKey("P") OrElse gaCommandLine.ContainsKey("PURGE") Then
            gbDelete = True
        End If

        If gaCommandLine.ContainsKey("Q") OrElse gaCommandLine.ContainsKey("QUIET") Then
            gbQuiet = True
        End If

        If gaCommandLine.ContainsKey("DEVELOPER") Then
            gbIsDeveloper = True
        End If

        ' Download is checked before install: with both switches only the URL must be non-empty,
        ' and with neither switch gbValid keeps whatever value it already had.
        If gbDL Then
            gbValid = gsURL.Length > 0
        ElseIf gbInstall Then
            gbValid = gsMSIPath.Length > 0
        End If

        ' Run can only keep gbValid true, never set it; for example, a non-empty exe after an
        ' empty download URL still leaves gbValid false.
        If gbRun Then
            gbValid = gbValid AndAlso gsAppExe.Length > 0
        End If
    End Sub
End Class
End Namespace
