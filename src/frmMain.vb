' Runs an updater window whose steps depend on global flags set elsewhere. Load either hides the
' form or shows the version, then Go proceeds only when the command line is valid: it optionally
' downloads an update, then hides and starts the timer when installing, or closes. Each timer tick
' checks whether the named application has exited, then runs the installer, relaunches the
' application, deletes the installer and closes. An invalid command line shows the help panel
' unless quiet. Every handler swallows exceptions.
Partial Public Class frmMain

  ' ******************************************************************
  ' * Timer
#Region "Timer"
  ''' <summary>
  ''' Ticks every two seconds, but only after Go starts it for an install.
  ''' </summary>
  WithEvents poTimer As New Timer With {.Interval = 2000}
#End Region

  ' ******************************************************************
  ' * Form Load & Go
#Region "Form Load & Go"
  Private Sub Form_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    Try
      If gbQuiet Then
        Me.Visible = False
        Application.DoEvents()
      Else
        Dim appVersion As Version = My.Application.Info.Version
        ' Minor and build are padded to two digits, so version 1.2.5 shows as "v1.02.05".
        lblVersion.Text = $"v{appVersion.Major.ToString}.{appVersion.Minor.ToString("00")}.{appVersion.Build.ToString("00")}"
        pnlHelp.BackColor = Color.Transparent
      End If

      Go()
    Catch ex As Exception

    End Try
  End Sub

  Private Sub Go()
    Try
      If gbValid Then
        ' Only the size changes, because BoundsSpecified.Size ignores the zero position.
        Me.SetBounds(0, 0, MinimumSize.Width, MinimumSize.Height, BoundsSpecified.Size)
        CenterToScreen()
        Application.DoEvents()

        If gbDL Then
          ' The download result overwrites gbValid, so the check below decides whether install or
          ' close runs.
          gbValid = Common.DownloadUpdate(gsURL)
        End If

        If gbValid Then
          If gbInstall Then
            Me.Visible = False
            Application.DoEvents()

            poTimer.Start()
          Else
            Me.Close()
          End If
        End If
      Else
        If gbQuiet Then
          Me.Close()
        Else
          Me.ControlBox = True
          Me.SetBounds(0, 0, MaximumSize.Width, MaximumSize.Height, BoundsSpecified.Size)
          CenterToScreen()
          Application.DoEvents()

          pnlBody.Visible = False
          If gaCommandLine.Count > 0 Then
            ' Adding 5 skips ".exe" and one following character, so "app.exe /x" gives "/x".
            lblInvalid.Text = "Invalid Syntax: " & Environment.NewLine & gsCommandLine.Substring(gsCommandLine.IndexOf(".exe", StringComparison.OrdinalIgnoreCase) + 5)
          Else
            lblInvalid.Visible = False
            lblInvalid.Dock = DockStyle.None
          End If

          pnlHelp.Visible = True
        End If
      End If
    Catch ex As Exception

    End Try
  End Sub
#End Region

  ' ******************************************************************
  ' * Wait for app to close, then run installer
#Region "Wait for app to close, then run installer"
  Private Sub Timer_Tick() Handles poTimer.Tick
    Try
      ' An empty application name counts as already exited.
      Dim bExited As Boolean = gsApplication.Length = 0

      If Not bExited Then
        bExited = Process.GetProcessesByName(gsApplication).Count = 0
      End If

      If bExited Then
        ' Stopping first keeps later ticks from repeating the install sequence.
        poTimer.Stop()
        Common.RunInstaller()
        Common.RunApplication()
        Common.DeleteInstaller()
        Me.Close()
      End If
    Catch ex As Exception

    End Try
  End Sub
#End Region

  ' ******************************************************************
  ' * Close
#Region "Close"
  Private Sub frmMain_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
    Try
      poTimer.Dispose()
    Catch ex As Exception

    End Try
  End Sub
#End Region

End Class
