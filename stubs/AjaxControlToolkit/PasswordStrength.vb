' Stand-in for the AjaxControlToolkit library, which no registry here serves. It holds only the
' PasswordStrength extender's members that edit.aspx and its code use. The server side hands the
' browser the rules that the page last set; PasswordStrength.js, the browser side, shows the
' strength of what is typed into the target text box against them.
Imports System.Web.Script.Serialization

Namespace AjaxControlToolkit

    Public Class PasswordStrength
        Inherits Control

        Public Shadows Property ApplyStyleSheetSkin As Boolean
        Public Property TargetControlID As String
        Public Property HelpStatusLabelID As String
        Public Property DisplayPosition As String
        Public Property StrengthIndicatorType As String
        Public Property PrefixText As String
        Public Property TextStrengthDescriptions As String
        Public Property TextStrengthDescriptionStyles As String

        ' The rules, kept in view state so that a postback hands the browser what the page last set.
        Public Property CalculationWeightings As String
        Public Property MinimumLowerCaseCharacters As Integer
        Public Property MinimumUpperCaseCharacters As Integer
        Public Property MinimumNumericCharacters As Integer
        Public Property MinimumSymbolCharacters As Integer
        Public Property PreferredPasswordLength As Integer
        Public Property RequiresUpperAndLowerCaseCharacters As Boolean

        Protected Overrides Function SaveViewState() As Object
            Return New Object() {CalculationWeightings, MinimumLowerCaseCharacters, MinimumUpperCaseCharacters, MinimumNumericCharacters,
                                 MinimumSymbolCharacters, PreferredPasswordLength, RequiresUpperAndLowerCaseCharacters}
        End Function

        Protected Overrides Sub LoadViewState(savedState As Object)
            Dim _state() As Object = CType(savedState, Object())
            CalculationWeightings = CStr(_state(0))
            MinimumLowerCaseCharacters = CInt(_state(1))
            MinimumUpperCaseCharacters = CInt(_state(2))
            MinimumNumericCharacters = CInt(_state(3))
            MinimumSymbolCharacters = CInt(_state(4))
            PreferredPasswordLength = CInt(_state(5))
            RequiresUpperAndLowerCaseCharacters = CBool(_state(6))
        End Sub

        Protected Overrides Sub OnPreRender(e As EventArgs)
            MyBase.OnPreRender(e)
            Dim _settings As New Dictionary(Of String, Object) From {
                {"target", NamingContainer.FindControl(TargetControlID).ClientID},
                {"helpLabel", NamingContainer.FindControl(HelpStatusLabelID).ClientID},
                {"prefixText", PrefixText},
                {"descriptions", TextStrengthDescriptions.Split(";"c)}, {"styles", TextStrengthDescriptionStyles.Split(";"c)},
                {"weightings", CalculationWeightings}, {"minimumLowerCase", MinimumLowerCaseCharacters},
                {"minimumUpperCase", MinimumUpperCaseCharacters}, {"minimumNumeric", MinimumNumericCharacters},
                {"minimumSymbol", MinimumSymbolCharacters}, {"preferredLength", PreferredPasswordLength},
                {"requiresUpperAndLowerCase", RequiresUpperAndLowerCaseCharacters}}
            Using _script As New IO.StreamReader(GetType(PasswordStrength).Assembly.GetManifestResourceStream("PasswordStrength.js"))
                Page.ClientScript.RegisterStartupScript(GetType(PasswordStrength), ClientID,
                    _script.ReadToEnd + "PasswordStrength_init(" + New JavaScriptSerializer().Serialize(_settings) + ");", True)
            End Using
        End Sub
    End Class

End Namespace
