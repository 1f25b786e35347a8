' ******************************************************************
' * The help window: frmMain as the Startup handler leaves it when
' * the switches are missing or wrong.
Public Class HelpWindowTests

  Private Function ShowHelpWindow(sCommandLine As String) As frmMain
    gsCommandLine = sCommandLine
    ' The True argument makes the parser strip the quotes around values; gbValid and gbQuiet are
    ' cleared before the form is created, so it opens on the help state.
    gaCommandLine = Common.ParseCommandLine(gsCommandLine, True)
    gbValid = False
    gbQuiet = False

    Dim oForm As New frmMain
    oForm.Show()
    Return oForm
  End Function

  <Fact>
  Public Sub NoSwitches_ShowsHelpWithoutInvalidSyntaxLine()
    Using oForm As frmMain = ShowHelpWindow("/opt/Normeto/NormetoInstaller.exe")
      Assert.True(oForm.pnlHelp.Visible)
      Assert.False(oForm.pnlBody.Visible)
      ' With no switches given, only the help panel shows, and the invalid-syntax line stays
      ' hidden.
      Assert.False(oForm.lblInvalid.Visible)
    End Using
  End Sub

  <Fact>
  Public Sub UnknownSwitch_ShowsInvalidSyntaxAndTheSwitchesGiven()
    Using oForm As frmMain = ShowHelpWindow("/opt/Normeto/NormetoInstaller.exe -z")
      Assert.True(oForm.pnlHelp.Visible)
      Assert.True(oForm.lblInvalid.Visible)
      ' The label text is "Invalid Syntax: ", then a line break, then only the switches, without
      ' the program path.
      Assert.Equal("Invalid Syntax: " & Environment.NewLine & "-z", oForm.lblInvalid.Text)
    End Using
  End Sub

End Class
