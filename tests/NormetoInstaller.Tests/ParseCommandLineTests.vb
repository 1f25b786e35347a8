' ******************************************************************
' * Common.ParseCommandLine: the rules that every switch rests on.
Public Class ParseCommandLineTests

  <Fact>
  Public Sub QuotedValue_KeepsItsDashesAndSlashes()
    ' Keys come back in upper case without their leading - or /, so "-d" is read as "D".
    Dim aSwitches = Common.ParseCommandLine("C:\App\NormetoInstaller.exe -d ""http://host/my-app.msi"" /w Application", True)

    Assert.Equal("http://host/my-app.msi", aSwitches("D"))
    Assert.Equal("Application", aSwitches("W"))
  End Sub

  <Fact>
  Public Sub NameEqualsValue_AndBareSwitch()
    Dim aSwitches = Common.ParseCommandLine("C:\App\NormetoInstaller.exe --download=""http://host/app.msi?v=2"" -purge", True)

    ' A double dash and name=value also work, and the "=" inside the query stays part of the
    ' value.
    Assert.Equal("http://host/app.msi?v=2", aSwitches("DOWNLOAD"))
    ' A switch without a value gets a single space, so it is present and not empty.
    Assert.Equal(" ", aSwitches("PURGE"))
  End Sub

  <Fact>
  Public Sub Quotes_StayUnlessStripped()
    Dim aSwitches = Common.ParseCommandLine("C:\App\NormetoInstaller.exe -i ""C:\Downloads\App.msi""")

    ' Without True, the quotes stay in the value.
    Assert.Equal("""C:\Downloads\App.msi""", aSwitches("I"))
  End Sub

  <Fact>
  Public Sub RepeatedSwitch_KeepsTheLastValue()
    ' A repeated switch overwrites the earlier one, so "b" wins.
    Assert.Equal("b", Common.ParseCommandLine("C:\App\NormetoInstaller.exe -w a -w b", True)("W"))
  End Sub

End Class
