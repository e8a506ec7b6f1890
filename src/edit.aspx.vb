' Edits one password strength policy, chosen by the PasswordStrengthPolicyID query value. On the
' first request PopulateFields reads the policy row into the form and into the PasswordStrength
' settings. On later postbacks each change handler calls UpdatePasswordStrengthPolicy, so those
' settings follow the unsaved edits. SaveButton_Click writes the form back through
' PasswordStrengthPolicy.UpdatePasswordStrengthPolicy and returns to default.aspx, while
' CancelButton_Click returns without writing. The four weighting boxes travel as one
' semicolon-joined string in both directions.
Imports System.Data.SqlClient
Imports System.Web.UI
Imports Telerik.Web.UI
Imports Passwordstate

Partial Class admin_pstrength_edit
    Inherits System.Web.UI.Page


    Protected Sub Page_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        ' The session and role checks run on every request, postbacks included.
        'QueryString security checking
        '--------------------------------------------------------------
        Common.QuerySessionStatus(Page.Request.Url.AbsolutePath)
        '--------------------------------------------------------------

        If SecurityAdmin.QueryIfSecurityAdminRole("PS Password Strength Policies") = False Then
            ' This redirect ends the response, so a non-administrator never reaches
            ' PopulateFields or a change or save handler.
            Response.Redirect("/error/nonsecurityadmin.aspx")
        End If

        ' Fields are filled only on the first request, because refilling on a postback would
        ' overwrite the values the user just posted before the change and save handlers read them.
        If Me.Page.IsPostBack = False Then
            litHead.Text = System.Environment.NewLine + Common.ReturnCSSStyling() ' This needs to be called from the pages codebehind, so that the StyleSheet can be loaded from the profile

            PopulateFields()
            Password.Focus()

            ' When the PassiveNode session value is True, saving is blocked three ways: the button
            ' is disabled, its client click script is removed and it takes the disabled style.
            If Session("PassiveNode") = True Then
                SaveButton.Enabled = False
                SaveButton.OnClientClick = Nothing
                SaveButton.CssClass = "stLink2_Disabled"
            End If
        End If
    End Sub


    ''' <summary>
    ''' Public so it can be called from outside Page_Load. Reads the policy named in the query
    ''' string and copies each column both to its form control and, converted to numbers or Boolean,
    ''' to PasswordStrength.
    ''' </summary>
    Public Sub PopulateFields()
        Dim _PasswordStrengthPolicyIDArray(0) As String
        Dim _PasswordStrengthPolicy As New DataTable
        ' The query method takes an array of IDs, so the single ID is wrapped in a one-element
        ' array.
        _PasswordStrengthPolicyIDArray(0) = Request.QueryString("PasswordStrengthPolicyID")
        _PasswordStrengthPolicy = PasswordStrengthPolicy.QueryPasswordStrengthPolicy(_PasswordStrengthPolicyIDArray)

        If _PasswordStrengthPolicy.Rows.Count = 0 Then
            ' Leaves a note such as "Page = <path>, Method = PopulateFields" in the session before
            ' redirecting.
            Session("FunctionCall") = "Page = " + Page.Request.Url.AbsolutePath + ", Method = " + System.Reflection.MethodBase.GetCurrentMethod().Name
            ' Passing False does not end the response, so this method still reaches Dispose and
            ' Page_Load still runs Password.Focus and the PassiveNode check afterwards.
            Response.Redirect("/error/recordnotfound.aspx", False)
        Else
            ' If the query returned several rows, each one overwrites the controls and the last
            ' row wins.
            For Each _row As DataRow In _PasswordStrengthPolicy.Rows
                PolicyName.Text = CType(_row.Item("PolicyName"), String)
                PolicyDescription.Text = CType(_row.Item("PolicyDescription"), String)
                MinimumLowerCaseCharacters.Text = CType(_row.Item("MinimumLowerCaseCharacters"), String)
                MinimumUpperCaseCharacters.Text = CType(_row.Item("MinimumUpperCaseCharacters"), String)
                MinimumNumericCharacters.Text = CType(_row.Item("MinimumNumericCharacters"), String)
                MinimumSymbolCharacters.Text = CType(_row.Item("MinimumSymbolCharacters"), String)
                PreferredPasswordLength.Text = CType(_row.Item("PreferredPasswordLength"), String)
                RequiresUpperAndLowerCase.SelectedValue = CType(_row.Item("RequiresUpperAndLowerCase"), String)
                PasswordStrengthCompliance.SelectedValue = CType(_row.Item("PasswordStrengthCompliance"), String)
                ComplianceMandatory.SelectedValue = CType(_row.Item("ComplianceMandatory"), String)

                ' The stored weightings are expected to hold at least four parts in the order
                ' length, numeric, casing, symbol, the same order the save and update methods join
                ' them in; for example "40;20;20;20" puts 40 in LengthWeighting and 20 in each of
                ' the others.
                Dim _valueArray() As String = _row.Item("CalculationWeightings").ToString.Split(";"c)
                LengthWeighting.Text = _valueArray(0)
                NumericWeighting.Text = _valueArray(1)
                CasingWeighting.Text = _valueArray(2)
                SymbolWeighting.Text = _valueArray(3)

                ' The unsplit string is handed to PasswordStrength as it was stored.
                PasswordStrength.CalculationWeightings = CType(_row.Item("CalculationWeightings"), String)
                PasswordStrength.MinimumLowerCaseCharacters = CType(_row.Item("MinimumLowerCaseCharacters"), Integer)
                PasswordStrength.MinimumNumericCharacters = CType(_row.Item("MinimumNumericCharacters"), Integer)
                PasswordStrength.MinimumSymbolCharacters = CType(_row.Item("MinimumSymbolCharacters"), Integer)
                PasswordStrength.MinimumUpperCaseCharacters = CType(_row.Item("MinimumUpperCaseCharacters"), Integer)
                PasswordStrength.PreferredPasswordLength = CType(_row.Item("PreferredPasswordLength"), Integer)
                PasswordStrength.RequiresUpperAndLowerCaseCharacters = CType(_row.Item("RequiresUpperAndLowerCase"), Boolean)
            Next
        End If
        _PasswordStrengthPolicy.Dispose()
    End Sub


    Protected Sub SaveButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SaveButton.Click
        Dim _calculationWeighting As String = ""
        ' Joined in the same order PopulateFields splits it, so a saved policy reloads into the
        ' same boxes.
        _calculationWeighting = LengthWeighting.Text + ";" + NumericWeighting.Text + ";" + CasingWeighting.Text + ";" + SymbolWeighting.Text

        ' Unlike Val in UpdatePasswordStrengthPolicy, CType throws on a blank or non-numeric box,
        ' so the query ID and every numeric field must hold a valid number when Save is posted.
        PasswordStrengthPolicy.UpdatePasswordStrengthPolicy(CType(Request.QueryString("PasswordStrengthPolicyID"), Integer), _
                                                    PolicyName.Text, _
                                                    PolicyDescription.Text, _
                                                    CType(MinimumLowerCaseCharacters.Text, Integer), _
                                                    CType(MinimumUpperCaseCharacters.Text, Integer), _
                                                    CType(MinimumNumericCharacters.Text, Integer), _
                                                    CType(MinimumSymbolCharacters.Text, Integer), _
                                                    CType(PreferredPasswordLength.Text, Integer), _
                                                    CType(RequiresUpperAndLowerCase.SelectedItem.Value, Boolean), _
                                                    _calculationWeighting, _
                                                    CType(PasswordStrengthCompliance.SelectedValue, Integer), _
                                                    CType(ComplianceMandatory.SelectedValue, Boolean))

        ' Reached only after the update call returns, so a failed conversion or update never
        ' leaves the page.
        Response.Redirect("default.aspx")
    End Sub


    ''' <summary>
    ''' Every rule box and list has a handler like this one; each pushes the whole form, not just
    ''' the changed value.
    ''' </summary>
    Protected Sub MinimumLowerCaseCharacters_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MinimumLowerCaseCharacters.TextChanged
        UpdatePasswordStrengthPolicy()
    End Sub


    Protected Sub MinimumUpperCaseCharacters_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MinimumUpperCaseCharacters.TextChanged
        UpdatePasswordStrengthPolicy()
    End Sub


    Protected Sub MinimumSymbolCharacters_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MinimumSymbolCharacters.TextChanged
        UpdatePasswordStrengthPolicy()
    End Sub


    Protected Sub MinimumNumericCharacters_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MinimumNumericCharacters.TextChanged
        UpdatePasswordStrengthPolicy()
    End Sub


    Protected Sub RequiresUpperAndLowerCase_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RequiresUpperAndLowerCase.SelectedIndexChanged
        UpdatePasswordStrengthPolicy()
    End Sub


    Protected Sub PreferredPasswordLength_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PreferredPasswordLength.TextChanged
        UpdatePasswordStrengthPolicy()
    End Sub


    Protected Sub LengthWeighting_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LengthWeighting.TextChanged
        ' The weightings are pushed only when the four boxes add up to exactly 100; for example
        ' 40+20+20+20 pushes, while 40+20+20+10 = 90 leaves PasswordStrength on its last
        ' weightings. Val counts a blank or non-numeric box as 0.
        If Val(LengthWeighting.Text) + Val(NumericWeighting.Text) + Val(CasingWeighting.Text) + Val(SymbolWeighting.Text) = 100 Then
            UpdatePasswordStrengthPolicy()
        End If
    End Sub


    Protected Sub NumericWeighting_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumericWeighting.TextChanged
        If Val(LengthWeighting.Text) + Val(NumericWeighting.Text) + Val(CasingWeighting.Text) + Val(SymbolWeighting.Text) = 100 Then
            UpdatePasswordStrengthPolicy()
        End If
    End Sub


    Protected Sub CasingWeighting_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CasingWeighting.TextChanged
        If Val(LengthWeighting.Text) + Val(NumericWeighting.Text) + Val(CasingWeighting.Text) + Val(SymbolWeighting.Text) = 100 Then
            UpdatePasswordStrengthPolicy()
        End If
    End Sub


    Protected Sub SymbolWeighting_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles SymbolWeighting.TextChanged
        If Val(LengthWeighting.Text) + Val(NumericWeighting.Text) + Val(CasingWeighting.Text) + Val(SymbolWeighting.Text) = 100 Then
            UpdatePasswordStrengthPolicy()
        End If
    End Sub


    ''' <summary>
    ''' Copies every form value to the checker, not only the one that changed. Val reads a blank or
    ''' non-numeric rule box as 0, as the weighting handlers read theirs, so the validators can report it.
    ''' </summary>
    Public Sub UpdatePasswordStrengthPolicy()
        ' Built from the raw box text, so it keeps whatever was typed, even when other boxes are
        ' still being edited.
        Dim _calculationWeighting As String = ""
        _calculationWeighting = LengthWeighting.Text + ";" + NumericWeighting.Text + ";" + CasingWeighting.Text + ";" + SymbolWeighting.Text

        PasswordStrength.MinimumLowerCaseCharacters = Val(MinimumLowerCaseCharacters.Text)
        PasswordStrength.MinimumNumericCharacters = Val(MinimumNumericCharacters.Text)
        PasswordStrength.MinimumSymbolCharacters = Val(MinimumSymbolCharacters.Text)
        PasswordStrength.MinimumUpperCaseCharacters = Val(MinimumUpperCaseCharacters.Text)
        PasswordStrength.PreferredPasswordLength = Val(PreferredPasswordLength.Text)
        ' SelectedValue must read as a Boolean, such as "True" or "False", or this conversion
        ' throws.
        PasswordStrength.RequiresUpperAndLowerCaseCharacters = CType(RequiresUpperAndLowerCase.SelectedValue, Boolean)
        PasswordStrength.CalculationWeightings = _calculationWeighting
    End Sub


    Protected Sub CancelButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CancelButton.Click
        ' Returns to the list without calling the update, so all edits on the form are discarded.
        Response.Redirect("default.aspx")
    End Sub

End Class
