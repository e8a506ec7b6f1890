Imports Npgsql

Namespace Passwordstate

    ''' <summary>
    ''' Data access for the PasswordStrengthPolicies table. Both members go through
    ''' Common.QueryDatabase, which opens a new connection from the PasswordPolicies connection
    ''' string on each call and disposes it before returning. A read and a later write therefore
    ''' share no connection or transaction.
    ''' </summary>
    Public Class PasswordStrengthPolicy

        ''' <summary>
        ''' The policies whose IDs are given, a row each. An ID with no policy gives no row.
        ''' </summary>
        Public Shared Function QueryPasswordStrengthPolicy(ByVal passwordStrengthPolicyIDs() As String) As DataTable
            ' The IDs arrive as strings, so the integer column is cast to text and matched against
            ' the array parameter with ANY. The match is exact text: {"2", "999"} gives the row of
            ' policy 2 only, and "02" matches nothing. A repeated ID still gives one row because
            ' it only filters. An empty array gives an empty table. There is no ORDER BY, so rows
            ' come in no fixed order.
            Return Common.QueryDatabase("SELECT * FROM PasswordStrengthPolicies WHERE CAST(PasswordStrengthPolicyID AS text) = ANY(@IDs)",
                                        New NpgsqlParameter("IDs", passwordStrengthPolicyIDs))
        End Function

        ''' <summary>
        ''' Writes the policy's row. CalculationWeightings is "length;numeric;casing;symbol".
        ''' </summary>
        Public Shared Sub UpdatePasswordStrengthPolicy(ByVal passwordStrengthPolicyID As Integer, ByVal policyName As String, ByVal policyDescription As String,
                                                       ByVal minimumLowerCaseCharacters As Integer, ByVal minimumUpperCaseCharacters As Integer,
                                                       ByVal minimumNumericCharacters As Integer, ByVal minimumSymbolCharacters As Integer,
                                                       ByVal preferredPasswordLength As Integer, ByVal requiresUpperAndLowerCase As Boolean,
                                                       ByVal calculationWeightings As String, ByVal passwordStrengthCompliance As Integer,
                                                       ByVal complianceMandatory As Boolean)
            ' The UPDATE is run through QueryDatabase's reader, so it returns an empty table,
            ' which is discarded. An ID that matches no row changes nothing, raises no error, and
            ' the caller is not told. calculationWeightings is written exactly as given. Its four
            ' parts and their total are not checked here.
            Common.QueryDatabase("UPDATE PasswordStrengthPolicies SET PolicyName = @PolicyName, PolicyDescription = @PolicyDescription, " +
                                 "MinimumLowerCaseCharacters = @MinimumLowerCaseCharacters, MinimumUpperCaseCharacters = @MinimumUpperCaseCharacters, " +
                                 "MinimumNumericCharacters = @MinimumNumericCharacters, MinimumSymbolCharacters = @MinimumSymbolCharacters, " +
                                 "PreferredPasswordLength = @PreferredPasswordLength, RequiresUpperAndLowerCase = @RequiresUpperAndLowerCase, " +
                                 "CalculationWeightings = @CalculationWeightings, PasswordStrengthCompliance = @PasswordStrengthCompliance, " +
                                 "ComplianceMandatory = @ComplianceMandatory WHERE PasswordStrengthPolicyID = @PasswordStrengthPolicyID",
                                 New NpgsqlParameter("PasswordStrengthPolicyID", passwordStrengthPolicyID),
                                 New NpgsqlParameter("PolicyName", policyName),
                                 New NpgsqlParameter("PolicyDescription", policyDescription),
                                 New NpgsqlParameter("MinimumLowerCaseCharacters", minimumLowerCaseCharacters),
                                 New NpgsqlParameter("MinimumUpperCaseCharacters", minimumUpperCaseCharacters),
                                 New NpgsqlParameter("MinimumNumericCharacters", minimumNumericCharacters),
                                 New NpgsqlParameter("MinimumSymbolCharacters", minimumSymbolCharacters),
                                 New NpgsqlParameter("PreferredPasswordLength", preferredPasswordLength),
                                 New NpgsqlParameter("RequiresUpperAndLowerCase", requiresUpperAndLowerCase),
                                 New NpgsqlParameter("CalculationWeightings", calculationWeightings),
                                 New NpgsqlParameter("PasswordStrengthCompliance", passwordStrengthCompliance),
                                 New NpgsqlParameter("ComplianceMandatory", complianceMandatory))
        End Sub

    End Class

End Namespace
