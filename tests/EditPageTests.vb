''' <summary>
''' edit.aspx's jobs, run against the site that ./run test starts: policy 1 is the one that Save
''' changes, policy 2 stays as seeded.
''' </summary>
Public Class EditPageTests

    <Fact>
    Public Sub AdministratorOpensThePolicyWithItsStoredValues()
        Dim _browser = Browser.Administrator()
        _browser.Open("/edit.aspx?PasswordStrengthPolicyID=2")
        ' The stylesheet comes from the profile row of the administrator's user name. This shows
        ' that the name from the Basic sign-in reached the session that ReturnCSSStyling reads.
        Assert.Contains("<link rel=""stylesheet"" type=""text/css"" href=""/App_Themes/stylesheet-8000.css""/>", _browser.Html)
        Dim _fields = _browser.Fields()
        Assert.Equal("High Security Policy", _fields("PolicyName"))
        Assert.Equal("Policy for privileged accounts", _fields("PolicyDescription"))
        Assert.Equal({"2", "2", "2", "2", "16"}, {_fields("MinimumLowerCaseCharacters"), _fields("MinimumUpperCaseCharacters"),
                      _fields("MinimumNumericCharacters"), _fields("MinimumSymbolCharacters"), _fields("PreferredPasswordLength")})
        ' The stored "40;20;20;20" is split into one box each, in the order length, numeric,
        ' casing, symbol. The checker setting asserted below receives the same string joined back
        ' together.
        Assert.Equal({"40", "20", "20", "20"}, {_fields("LengthWeighting"), _fields("NumericWeighting"), _fields("CasingWeighting"), _fields("SymbolWeighting")})
        Assert.Equal("False", _fields("RequiresUpperAndLowerCase"))
        Assert.Equal("True", _fields("ComplianceMandatory"))
        Assert.Equal("4", _fields("PasswordStrengthCompliance"))
        Assert.Equal("40;20;20;20", _browser.CheckerSetting("weightings"))
        Assert.Equal("16", _browser.CheckerSetting("preferredLength"))
        ' The form posts the Boolean's text "False", but the checker gets JavaScriptSerializer's
        ' JSON literal, which is lowercase.
        Assert.Equal("false", _browser.CheckerSetting("requiresUpperAndLowerCase"))
        ' WebForm_AutoFocus is the ASP.NET script for a page's default focus, so this checks that
        ' the Password box gets focus on load.
        Assert.Contains("WebForm_AutoFocus('Password')", _browser.Html)
    End Sub

    <Fact>
    Public Sub PlainUserIsSentToTheNonSecurityAdminPage()
        Dim _browser As New Browser("plainuser", "User-Pass1")
        _browser.Open("/edit.aspx?PasswordStrengthPolicyID=1")
        ' Browser follows redirects, so Url is the page the request finally ended on, not
        ' edit.aspx.
        Assert.Equal("/error/nonsecurityadmin.aspx", _browser.Url.AbsolutePath)
        ' Nor may they save a form that an administrator's page left them.
        Dim _administrator = Browser.Administrator()
        _administrator.Open("/edit.aspx?PasswordStrengthPolicyID=1")
        ' Copying Url and Html lets the plain user post the administrator's form, hidden state
        ' fields included, as if they had been served that page.
        _browser.Url = _administrator.Url
        _browser.Html = _administrator.Html
        _browser.PostBack("SaveButton", New Dictionary(Of String, String) From {{"PolicyName", "Plain User Edit"}})
        Assert.Equal("/error/nonsecurityadmin.aspx", _browser.Url.AbsolutePath)
        _administrator.Open("/edit.aspx?PasswordStrengthPolicyID=1")
        ' The administrator still sees the old name, so the plain user's post was redirected
        ' before anything was stored.
        Assert.NotEqual("Plain User Edit", _administrator.Fields()("PolicyName"))
    End Sub

    <Fact>
    Public Sub MissingPolicyEndsOnRecordNotFound()
        Dim _browser = Browser.Administrator()
        ' No policy 999 is seeded, so QueryPasswordStrengthPolicy returns an empty table. The page
        ' is expected to redirect, naming itself and PopulateFields in the error text.
        _browser.Open("/edit.aspx?PasswordStrengthPolicyID=999")
        Assert.Equal("/error/recordnotfound.aspx", _browser.Url.AbsolutePath)
        Assert.Contains("Page = /edit.aspx, Method = PopulateFields", _browser.Html)
    End Sub

    <Fact>
    Public Sub PassiveNodeShowsThePolicyWithSaveDisabled()
        ' Port 8081 is the node expected to run with PassiveNode set, which QuerySessionStatus
        ' copies into the session.
        Dim _browser = Browser.Administrator(8081)
        _browser.Open("/edit.aspx?PasswordStrengthPolicyID=2")
        Assert.Equal("High Security Policy", _browser.Fields()("PolicyName"))
        ' aspNetDisabled is the class ASP.NET adds to a disabled WebControl. The Save link is
        ' still rendered, but it is disabled.
        Assert.Matches("<a id=""SaveButton"" class=""aspNetDisabled stLink2_Disabled""[^>]*>Save</a>", _browser.Html)
    End Sub

    <Fact>
    Public Sub SaveStoresTheEditedPolicy()
        Dim _browser = Browser.Administrator()
        _browser.Open("/edit.aspx?PasswordStrengthPolicyID=1")
        _browser.PostBack("SaveButton", New Dictionary(Of String, String) From {
            {"PolicyName", "Edited Policy"}, {"MinimumSymbolCharacters", "3"}, {"LengthWeighting", "30"}, {"SymbolWeighting", "40"},
            {"RequiresUpperAndLowerCase", "False"}, {"PasswordStrengthCompliance", "3"}, {"ComplianceMandatory", "True"}})
        ' A successful Save ends on default.aspx, after the redirect is followed.
        Assert.Equal("/default.aspx", _browser.Url.AbsolutePath)
        _browser.Open("/edit.aspx?PasswordStrengthPolicyID=1")
        Dim _fields = _browser.Fields()
        Assert.Equal({"Edited Policy", "3", "False", "3", "True"}, {_fields("PolicyName"), _fields("MinimumSymbolCharacters"),
                      _fields("RequiresUpperAndLowerCase"), _fields("PasswordStrengthCompliance"), _fields("ComplianceMandatory")})
        ' The posted weightings 30, 20, 20 and 40 total 110. The stored "30;15;15;40" totals 100,
        ' so the test expects the two unchanged weightings to give up the extra 10, 5 each.
        Assert.Equal("30;15;15;40", _browser.CheckerSetting("weightings"))
    End Sub

    <Fact>
    Public Sub CancelStoresNothing()
        Dim _browser = Browser.Administrator()
        _browser.Open("/edit.aspx?PasswordStrengthPolicyID=2")
        ' Cancel posts a changed name as well, and reopening shows the seeded name, so Cancel
        ' wrote nothing.
        _browser.PostBack("CancelButton", New Dictionary(Of String, String) From {{"PolicyName", "Cancelled Edit"}})
        Assert.Equal("/default.aspx", _browser.Url.AbsolutePath)
        _browser.Open("/edit.aspx?PasswordStrengthPolicyID=2")
        Assert.Equal("High Security Policy", _browser.Fields()("PolicyName"))
    End Sub

    <Fact>
    Public Sub RuleChangesReachTheCheckerWithoutBeingStored()
        Dim _browser = Browser.Administrator()
        _browser.Open("/edit.aspx?PasswordStrengthPolicyID=2")
        ' Naming the box itself as the event target imitates its AutoPostBack.
        _browser.PostBack("PreferredPasswordLength", New Dictionary(Of String, String) From {{"PreferredPasswordLength", "20"}})
        Assert.Equal("20", _browser.CheckerSetting("preferredLength"))
        ' Weightings that do not total 100 leave the checker's as they were; a total of 100 reaches it.
        _browser.PostBack("LengthWeighting", New Dictionary(Of String, String) From {{"LengthWeighting", "10"}})
        ' Length 10 with the others at 20 totals 70, so the checker keeps 40;20;20;20. The
        ' preferred length of 20 set earlier also survives this postback.
        Assert.Equal("40;20;20;20", _browser.CheckerSetting("weightings"))
        Assert.Equal("20", _browser.CheckerSetting("preferredLength"))
        _browser.PostBack("NumericWeighting", New Dictionary(Of String, String) From {{"NumericWeighting", "50"}})
        ' The page keeps the length box at 10, so 10 + 50 + 20 + 20 = 100, and all four weightings
        ' reach the checker.
        Assert.Equal("10;50;20;20", _browser.CheckerSetting("weightings"))
        _browser.Open("/edit.aspx?PasswordStrengthPolicyID=2")
        ' The stored preferred length is still 16, so rule postbacks only change the checker, not
        ' the database.
        Assert.Equal("16", _browser.Fields()("PreferredPasswordLength"))
    End Sub

    <Fact>
    Public Sub BlankRuleBoxPostsBackToThePage()
        Dim _browser = Browser.Administrator()
        _browser.Open("/edit.aspx?PasswordStrengthPolicyID=2")
        _browser.PostBack("MinimumLowerCaseCharacters", New Dictionary(Of String, String) From {{"MinimumLowerCaseCharacters", ""}})
        ' An emptied box does not send the request to an error page. The checker receives 0 in
        ' place of the stored 2.
        Assert.Equal("/edit.aspx", _browser.Url.AbsolutePath)
        Assert.Equal("0", _browser.CheckerSetting("minimumLowerCase"))
    End Sub

End Class
