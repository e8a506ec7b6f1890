<%@ Page Language="VB" AutoEventWireup="false" CodeFile="edit.aspx.vb" Inherits="admin_pstrength_edit" Culture="auto" UICulture="auto" meta:resourcekey="PageResource1" ValidateRequestMode="Disabled" EnableViewStateMac="true" ViewStateEncryptionMode="Always" %>

<%@ Register Assembly="Telerik.Web.UI" Namespace="Telerik.Web.UI" TagPrefix="telerik" %>
<%@ Register assembly="AjaxControlToolkit" namespace="AjaxControlToolkit" tagprefix="ajaxToolkit" %>

<!DOCTYPE html>

<html xmlns="http://www.w3.org/1999/xhtml">
<head id="Head1" runat="server">
    <link rel="stylesheet" type="text/css" href="~/App_Themes/stylesheet-8000.css"/>
<script type="text/javascript" src="/App_JScript/jquery-3.4.1.min.js"></script>
<script type="text/javascript" src="/App_JScript/cs_library-8806.min.js"></script>
    <title></title>
    <asp:Literal id="litHead" runat="server"></asp:Literal>
    <style type="text/css">
        .style2
        {
            width: 240px;
            height: 25px;
        }
        .style3
        {
            width: 10px;
        }
        .style5
        {
            width: 39px;
        }
        .style6
        {
            width: 350px;
            vertical-align: top;
        }
        html,body,form 
        { 
        	/* We need to change the autoflow here compare to stylesheet-7000.css as we are using a table to wrap all content so the Password Strength image will scroll with the page. 
               To ensure the image scrolls we need 'position: absolute' on the wrapping table */
	        overflow: auto; 
        } 
    </style>
</head>
<body>
    <form id="form1" runat="server">
     <telerik:RadScriptManager ID="RadScriptManager1" runat="server" AsyncPostBackTimeout="3600">
     </telerik:RadScriptManager>
     <telerik:RadCodeBlock ID="RadCodeBlock1" runat="server">
    <script type="text/javascript">

        switch (GetBrowser()) {
            case 'Firefox':
                $('head').append('<link rel="stylesheet" type="text/css" href="/App_Themes/PasswordStrength/firefox-2.css" />');
                break;
            case 'Chrome':
                $('head').append('<link rel="stylesheet" type="text/css" href="/App_Themes/PasswordStrength/chrome-4.css" />');
                break;
            case 'IE8':
                $('head').append('<link rel="stylesheet" type="text/css" href="/App_Themes/PasswordStrength/ie-3.css" />');
                break;
            case 'IE9':
                $('head').append('<link rel="stylesheet" type="text/css" href="/App_Themes/PasswordStrength/ie-4.css" />');
                break;
            case 'IE10':
                $('head').append('<link rel="stylesheet" type="text/css" href="/App_Themes/PasswordStrength/ie-4.css" />');
                break;
            case 'IE11':
                $('head').append('<link rel="stylesheet" type="text/css" href="/App_Themes/PasswordStrength/ie-5.css" />');
                break;
        }
        
        function total_calculation_weightings(events, args) {
            totalValue = parseInt(document.getElementById("LengthWeighting").value) + parseInt(document.getElementById("NumericWeighting").value) + parseInt(document.getElementById("CasingWeighting").value) + parseInt(document.getElementById("SymbolWeighting").value);
            if (totalValue != 100)
                args.IsValid = false;
            else
                args.IsValid = true;
        }
    </script>
    </telerik:RadCodeBlock>
     <telerik:RadAjaxManager ID="RadAjaxManager1" runat="server" ApplyStyleSheetSkin="true" AsyncPostBackTimeout="3600">
        <AjaxSettings>
            <telerik:AjaxSetting AjaxControlID="MinimumLowerCaseCharacters">
                <UpdatedControls>
                    <telerik:AjaxUpdatedControl ControlID="MinimumLowerCaseCharacters" />
                    <telerik:AjaxUpdatedControl ControlID="Panel1" />
                </UpdatedControls>
            </telerik:AjaxSetting>
            <telerik:AjaxSetting AjaxControlID="MinimumUpperCaseCharacters">
                <UpdatedControls>
                    <telerik:AjaxUpdatedControl ControlID="MinimumUpperCaseCharacters" />
                    <telerik:AjaxUpdatedControl ControlID="Panel1" />
                </UpdatedControls>
            </telerik:AjaxSetting>
            <telerik:AjaxSetting AjaxControlID="MinimumNumericCharacters">
                <UpdatedControls>
                    <telerik:AjaxUpdatedControl ControlID="MinimumNumericCharacters" />
                    <telerik:AjaxUpdatedControl ControlID="Panel1" />
                </UpdatedControls>
            </telerik:AjaxSetting>
            <telerik:AjaxSetting AjaxControlID="MinimumSymbolCharacters">
                <UpdatedControls>
                    <telerik:AjaxUpdatedControl ControlID="MinimumSymbolCharacters" />
                    <telerik:AjaxUpdatedControl ControlID="Panel1" />
                </UpdatedControls>
            </telerik:AjaxSetting>
            <telerik:AjaxSetting AjaxControlID="PreferredPasswordLength">
                <UpdatedControls>
                    <telerik:AjaxUpdatedControl ControlID="PreferredPasswordLength" />
                    <telerik:AjaxUpdatedControl ControlID="Panel1" />
                </UpdatedControls>
            </telerik:AjaxSetting>
            <telerik:AjaxSetting AjaxControlID="RequiresUpperAndLowerCase">
                <UpdatedControls>
                    <telerik:AjaxUpdatedControl ControlID="RequiresUpperAndLowerCase" />
                    <telerik:AjaxUpdatedControl ControlID="Panel1" />
                </UpdatedControls>
            </telerik:AjaxSetting>
            <telerik:AjaxSetting AjaxControlID="LengthWeighting">
                <UpdatedControls>
                    <telerik:AjaxUpdatedControl ControlID="LengthWeighting" />
                    <telerik:AjaxUpdatedControl ControlID="Panel1" />
                </UpdatedControls>
            </telerik:AjaxSetting>
            <telerik:AjaxSetting AjaxControlID="NumericWeighting">
                <UpdatedControls>
                    <telerik:AjaxUpdatedControl ControlID="NumericWeighting" />
                    <telerik:AjaxUpdatedControl ControlID="Panel1" />
                </UpdatedControls>
            </telerik:AjaxSetting>
            <telerik:AjaxSetting AjaxControlID="CasingWeighting">
                <UpdatedControls>
                    <telerik:AjaxUpdatedControl ControlID="CasingWeighting" />
                    <telerik:AjaxUpdatedControl ControlID="Panel1" />
                </UpdatedControls>
            </telerik:AjaxSetting>
            <telerik:AjaxSetting AjaxControlID="SymbolWeighting">
                <UpdatedControls>
                    <telerik:AjaxUpdatedControl ControlID="SymbolWeighting" />
                    <telerik:AjaxUpdatedControl ControlID="Panel1" />
                </UpdatedControls>
            </telerik:AjaxSetting>
        </AjaxSettings>
        <ClientEvents></ClientEvents>
    </telerik:RadAjaxManager>
    <table cellpadding="0" cellspacing="0" border="0" style="position: absolute;">
    <tr>
        <td valign="top">

          <div id="outerPageContainer" class="outerPageContainer">
          <telerik:RadAjaxPanel ID="MainPanel" runat="server" ApplyStyleSheetSkin="true" Width="100%" Height="100%" CssClass="mainPanel" style="overflow: hidden !important;">
            <div id="innerPageContainer" class="innerPageContainer" style="overflow: visible;">
                <div id="paddingContainer" class="paddingContainer">
             <div class="title"><asp:Image ID="Image2" runat="server" ApplyStyleSheetSkin="True" 
                             ImageUrl="~/images/black-strength-policies-16.png" 
                             ImageAlign="Baseline" />&nbsp;Edit Password Strength Policy</div> 
        <div class="line" style="width: 290px;"></div>  

            Please specify your password strength policy settings in each of the appropriate tabs below, and click on the 'Save' button.<br /><br />

            <telerik:RadTabStrip ID="RadTabStrip1" runat="server" ApplyStyleSheetSkin="true" skin="Metro" Orientation="HorizontalTopToBottom"
                SelectedIndex="0" MultiPageID="RadMultiPage1" CausesValidation="False" Width="702px">
                <Tabs>
                    <telerik:RadTab runat="server" Text="Test Password Strength" 
                        ApplyStyleSheetSkin="true">
                    </telerik:RadTab>
                    <telerik:RadTab runat="server" Text="Policy Settings" ApplyStyleSheetSkin="true">
                    </telerik:RadTab>
                    <telerik:RadTab runat="server" Text="Calculation Weighting" ApplyStyleSheetSkin="true">
                    </telerik:RadTab>
                </Tabs>
            </telerik:RadTabStrip>
             <!-- no spaces between the tabstrip and multipage, in order to remove unnecessary whitespace -->
             <!-- Also need the height on the RadMultiPage here as well, otherwise it distorts everything - combo of compatibility mode and absolute positioning needed for the strength indicator -->
            <telerik:RadMultiPage ID="RadMultiPage1" runat="server" ApplyStyleSheetSkin="true" SelectedIndex="0" Width="700px" CssClass="multiPage" Height="350px" >
                <!-- Beginning of Test Password Strength Tab -->
                <telerik:RadPageView ID="TestPasswordStrengthPage" runat="server" ApplyStyleSheetSkin="true" style="position: absolute; height: 345px !important; ">
                    <div style="padding: 10px;">

                        To test this Password Strength Policy, simply begin typing a password below.<br /><br /><br />
                        <table cellpadding="0" cellspacing="0" border="0">
                            <tr>
                                <td>   
                                    <asp:TextBox ApplyStyleSheetSkin="true" ID="Password" runat="server" TextMode="SingleLine" AutoCompleteType="Disabled" Width="300px" autocomplete="off"></asp:TextBox>
                                    <ajaxToolkit:PasswordStrength ApplyStyleSheetSkin="true" 
                                        DisplayPosition="BelowRight" 
                                        StrengthIndicatorType="Text" 
                                        PrefixText = "                       "
                                        HelpStatusLabelID="StrengthHelpLabel" 
                                        ID="PasswordStrength" 
                                        runat="server" 
                                        TargetControlID="Password" 
                                        TextStrengthDescriptionStyles="passwordStrength1;passwordStrength2;passwordStrength3;passwordStrength4;passwordStrength5"
                                        TextStrengthDescriptions=";;;;">
                                    </ajaxToolkit:PasswordStrength>
                                    <div id="PasswordStrengthDiv" runat="server" style="height: 27px; width: 100%; float: left; z-index: 10;">
                                        <asp:Image ApplyStyleSheetSkin="true" ID="Image3" runat="server" 
                                            ImageUrl="~/images/pstrength0_l.png" ImageAlign="AbsMiddle" 
                                            CausesValidation="false" style="float: left;" />
                                        <asp:Label ApplyStyleSheetSkin="true" id="StrengthHelpLabel" style="padding-left: 5px; height: 27px;" 
                                            runat="server"></asp:Label>
                                    </div>                                                   
                                </td>
                            </tr>
                        </table>

                </div>
                </telerik:RadPageView>
                <!-- End of Test Password Strength Tab -->

                <!-- Beginning of Policy Settings Tab (need background White and style settings so ajaxToolkit:PasswordStrength doesn't show cross tab) -->
                <telerik:RadPageView ID="PolicySettings" runat="server" ApplyStyleSheetSkin="true" style="position: absolute; height: 345px !important; z-index: 100; background-color: White;">
                    <div style="padding: 10px;">

                        Please specify details for the Password Strength Policy Below.<br /><br /><br />
                        <table cellpadding="0" cellspacing="0" border="0">
                            <tr>
                                <td class="style2">
                                    Policy Name <span class="requiredField">*</span></td>
                                <td class="style3">
                                    :</td>
                                <td>
                                    <asp:TextBox ApplyStyleSheetSkin="true" ID="PolicyName" MaxLength="50" 
                                        runat="server" Width="360px" AutoPostBack="False"></asp:TextBox>
                                </td>
                            </tr>
                            <tr>
                                <td class="style2">
                                    Policy Description</td>
                                <td class="style3">
                                    :</td>
                                <td>
                                    <asp:TextBox ApplyStyleSheetSkin="true" ID="PolicyDescription" MaxLength="255" 
                                        runat="server" Width="360px" AutoPostBack="False"></asp:TextBox>
                                </td>
                            </tr>
                            <tr>
                                <td class="style2">
                                    Minimum LowerCase Characters <span class="requiredField">*</span></td>
                                <td class="style3">
                                    :</td>
                                <td>
                                    <asp:TextBox ApplyStyleSheetSkin="true" ID="MinimumLowerCaseCharacters" MaxLength="100" 
                                                                        runat="server" Width="100px" AutoPostBack="True"></asp:TextBox>
                                </td>
                            </tr>
                            <tr>
                                <td class="style2">
                                    Minimum UpperCase Characters <span class="requiredField">*</span></td>
                                <td class="style3">
                                    :</td>
                                <td>
                                    <asp:TextBox ApplyStyleSheetSkin="true" ID="MinimumUpperCaseCharacters" MaxLength="100" 
                                        runat="server" Width="100px" AutoPostBack="True"></asp:TextBox>
                                </td>
                            </tr>
                            <tr>
                                <td class="style2">
                                    Minimum Numeric Characters <span class="requiredField">*</span></td>
                                <td class="style3">
                                    :</td>
                                <td>
                                    <asp:TextBox ApplyStyleSheetSkin="true" ID="MinimumNumericCharacters" MaxLength="100" 
                                        runat="server" Width="100px" AutoPostBack="True"></asp:TextBox>
                                </td>
                            </tr>
                            <tr>
                                <td class="style2">
                                    Minimum Symbol Characters <span class="requiredField">*</span></td>
                                <td class="style3">
                                    :</td>
                                <td>
                                    <asp:TextBox ApplyStyleSheetSkin="true" ID="MinimumSymbolCharacters" MaxLength="100" 
                                        runat="server" AutoPostBack="True" Width="100px"></asp:TextBox>
                                </td>
                            </tr>
                            <tr>
                                <td class="style2">
                                    Preferred Password Length<span class="requiredField">*</span></td>
                                <td class="style3">
                                    :</td>
                                <td>
                                    <asp:TextBox ApplyStyleSheetSkin="true" ID="PreferredPasswordLength" MaxLength="100" 
                                        runat="server" AutoPostBack="True" Width="100px"></asp:TextBox>                                
                                </td>
                            </tr>
                            <tr>
                                <td class="style2">
                                    Requires Upper And Lower Case<span class="requiredField">*</span></td>
                                <td class="style3">
                                    :</td>
                                <td>
                                <asp:RadioButtonList ApplyStyleSheetSkin="true" ID="RequiresUpperAndLowerCase" runat="server" 
                                    RepeatDirection="Horizontal" AutoPostBack="True">
                                    <asp:ListItem Value="True" Selected="True" Text="Yes" />
                                    <asp:ListItem Value="False" Text="No" />
                                </asp:RadioButtonList>
                                </td>
                            </tr>
                            <tr>
                                <td class="style2">
                                    Password Strength Compliance <span class="requiredField">*</span>
                                    &nbsp;<asp:Image ApplyStyleSheetSkin="true" ID="BalloonHelp1" runat="server" 
                                        ImageUrl="~/images/comment.png" ImageAlign="AbsBottom" 
                                        ToolTip="This is used for reporting purposes to gauge if the Password List is meeting the designated Password Strength Compliance" />
                                    </td>
                                <td class="style3">
                                    :</td>
                                <td>
                                    <telerik:radcombobox ApplyStyleSheetSkin="true" id="PasswordStrengthCompliance" runat="server" Width="225px" style="padding-top: 10px;" Skin="Metro">
                                        <Items>
                                            <telerik:radcomboboxitem runat="server" text="Very Poor" value="0" 
                                                ApplyStyleSheetSkin="true" />
                                            <telerik:radcomboboxitem runat="server" text="Weak" value="1" 
                                                ApplyStyleSheetSkin="true" />
                                            <telerik:radcomboboxitem runat="server" text="Average" value="2" 
                                                ApplyStyleSheetSkin="true" />
                                            <telerik:radcomboboxitem runat="server" text="Strong" value="3" 
                                                ApplyStyleSheetSkin="true" />
                                            <telerik:radcomboboxitem runat="server" text="Excellent" value="4" 
                                                ApplyStyleSheetSkin="true" />
                                        </Items>
                                    </telerik:radcombobox>
                                </td>
                            </tr>
                            <tr>
                                <td class="style2">
                                    Compliance is Mandatory<span class="requiredField">*</span>
                                    &nbsp;<asp:Image ApplyStyleSheetSkin="true" ID="BalloonHelp2" runat="server" 
                                        ImageUrl="~/images/comment.png" ImageAlign="AbsBottom" 
                                        ToolTip="If this option is set to true and the password does not meet the 'Password Strength Compliance' value, users will not be able to save the record." />
                                    </td>
                                <td class="style3">
                                    :</td>
                                <td>
                                <asp:RadioButtonList ApplyStyleSheetSkin="true" ID="ComplianceMandatory" runat="server" 
                                    RepeatDirection="Horizontal" AutoPostBack="True">
                                    <asp:ListItem Value="True" Text="Yes" />
                                    <asp:ListItem Value="False" Selected="True" Text="No" />
                                </asp:RadioButtonList>
                                </td>
                            </tr>
                        </table>

                </div>
                </telerik:RadPageView>
                <!-- End of Policy Settings Tab -->

                <!-- Beginning of Calculation Weighting Tab (need background White and style settings so ajaxToolkit:PasswordStrength doesn't show cross tab) -->
                <telerik:RadPageView ID="CalculationWeightingPage" runat="server" ApplyStyleSheetSkin="true" style="position: absolute; height: 345px !important; z-index: 100; background-color: White;">
                    <div style="padding: 10px;">

                        Calculation Weighting allows you to determine the weighting of a strength characteristic of a password for length, <br />numeric, case and symbols. The 4 values specified must total 100.<br /><br />
                        
                        <table cellpadding="0" cellspacing="0" border="0" class="style1">
                            <tr>
                                <td class="style2">
                                    Length Weighting <span class="requiredField">*</span></td>
                                <td class="style3">
                                    :</td>
                                <td>
                                    <asp:TextBox ApplyStyleSheetSkin="true" ID="LengthWeighting" runat="server" Width="220px" 
                                        MaxLength="100" AutoPostBack="True"></asp:TextBox>
                                </td>
                            </tr>
                            <tr>
                                <td class="style2">
                                    Numeric Weighting<span class="requiredField">*</span></td>
                                <td class="style3">
                                    :</td>
                                <td>
                                    <asp:TextBox ApplyStyleSheetSkin="true" ID="NumericWeighting" runat="server" 
                                        Width="220px" MaxLength="100" AutoPostBack="True"></asp:TextBox>
                                </td>
                            </tr>
                            <tr>
                                <td class="style2">
                                    Casing Weighting<span class="requiredField">*</span></td>
                                <td class="style3">
                                    :</td>
                                <td>
                                    <asp:TextBox ApplyStyleSheetSkin="true" ID="CasingWeighting" runat="server" 
                                        Width="220px" MaxLength="100" AutoPostBack="True"></asp:TextBox>
                                </td>
                            </tr>
                            <tr>
                                <td class="style2">
                                    Symbol Weighting<span class="requiredField">*</span></td>
                                <td class="style3">
                                    :</td>
                                <td>
                                    <asp:TextBox ApplyStyleSheetSkin="true" ID="SymbolWeighting" runat="server" 
                                        Width="220px" MaxLength="100" AutoPostBack="True"></asp:TextBox>
                                </td>
                            </tr>
                        </table>

                </div>
                </telerik:RadPageView>
                <!-- End of Calculation Weighting Tab -->

            </telerik:RadMultiPage>
                      
        
            <table cellpadding="0" cellspacing="0" border="0" style="width: 702px; padding-top: 8px;">
                <tr><td align="right">
                    <asp:LinkButton ApplyStyleSheetSkin="true" ID="SaveButton" runat="server" CssClass="stLink2">Save</asp:LinkButton>
                    <asp:LinkButton ApplyStyleSheetSkin="true" id="CancelButton" runat="server" CssClass="stLink2" CausesValidation="false">Cancel</asp:LinkButton>                    
                    </td>
                </tr>
            </table>
            <asp:RequiredFieldValidator ApplyStyleSheetSkin="true" ID="RequiredFieldValidator1" 
    Runat="server" ErrorMessage="Minimum Lower Case Characters is a required field" 
    ControlToValidate="MinimumLowerCaseCharacters" Display="None">
            </asp:RequiredFieldValidator>
            <asp:RequiredFieldValidator ApplyStyleSheetSkin="true" ID="RequiredFieldValidator2" 
    Runat="server" ErrorMessage="Minimum Upper Case Characters is a required field" 
    ControlToValidate="MinimumUpperCaseCharacters" Display="None">
            </asp:RequiredFieldValidator>
            <asp:RequiredFieldValidator ApplyStyleSheetSkin="true" ID="RequiredFieldValidator3" 
    Runat="server" ErrorMessage="Minimum Numeric Characters is a required field" 
    ControlToValidate="MinimumNumericCharacters" Display="None">
            </asp:RequiredFieldValidator>
            <asp:RequiredFieldValidator ApplyStyleSheetSkin="true" ID="RequiredFieldValidator4" 
    Runat="server" ErrorMessage="Minimum Symbol Characters is a required field" 
    ControlToValidate="MinimumSymbolCharacters" Display="None">
            </asp:RequiredFieldValidator>
            <asp:RequiredFieldValidator ApplyStyleSheetSkin="true" ID="RequiredFieldValidator5" 
    Runat="server" ErrorMessage="Preferred Password Length is a required field" 
    ControlToValidate="PreferredPasswordLength" Display="None">
            </asp:RequiredFieldValidator>
            <asp:RequiredFieldValidator ApplyStyleSheetSkin="true" ID="RequiredFieldValidator6" 
    Runat="server" ErrorMessage="Length Weighting is a required field" 
    ControlToValidate="LengthWeighting" Display="None">
            </asp:RequiredFieldValidator>        
            <asp:RequiredFieldValidator ApplyStyleSheetSkin="true" ID="RequiredFieldValidator7" 
    Runat="server" ErrorMessage="Numeric Weighting is a required field" 
    ControlToValidate="NumericWeighting" Display="None">
            </asp:RequiredFieldValidator>        
            <asp:RequiredFieldValidator ApplyStyleSheetSkin="true" ID="RequiredFieldValidator8" 
    Runat="server" ErrorMessage="Casing Weighting is a required field" 
    ControlToValidate="CasingWeighting" Display="None">
            </asp:RequiredFieldValidator>        
            <asp:RequiredFieldValidator ApplyStyleSheetSkin="true" ID="RequiredFieldValidator9" 
    Runat="server" ErrorMessage="Symbol Weighting is a required field" 
    ControlToValidate="SymbolWeighting" Display="None">
            </asp:RequiredFieldValidator>        
            <asp:RequiredFieldValidator ApplyStyleSheetSkin="true" ID="RequiredFieldValidator10" 
    Runat="server" ErrorMessage="Policy Name is a required field" 
    ControlToValidate="PolicyName" Display="None">
            </asp:RequiredFieldValidator>
            <asp:CustomValidator ApplyStyleSheetSkin="true" ID="CustomValidator1" 
    EnableClientScript="True" ClientValidationFunction="total_calculation_weightings"
    Runat="server" ErrorMessage="Calculation Weighting must total 100." Display="None">
            </asp:CustomValidator>
        
            <asp:RegularExpressionValidator ApplyStyleSheetSkin="true" ID="RegularExpressionValidator1"
    Runat="server" ErrorMessage="Please enter a positive integer value for the Minimum Lower Case Characters field" 
    ControlToValidate="MinimumLowerCaseCharacters" Display="None" ValidationExpression="\b\d+\b">
            </asp:RegularExpressionValidator>
            <asp:RegularExpressionValidator ApplyStyleSheetSkin="true" ID="RegularExpressionValidator2"
    Runat="server" ErrorMessage="Please enter a positive integer value for the Minimum Upper Case Characters field" 
    ControlToValidate="MinimumUpperCaseCharacters" Display="None" ValidationExpression="\b\d+\b">
            </asp:RegularExpressionValidator>
            <asp:RegularExpressionValidator ApplyStyleSheetSkin="true" ID="RegularExpressionValidator3"
    Runat="server" ErrorMessage="Please enter a positive integer value for the Minimum Numeric Characters field" 
    ControlToValidate="MinimumNumericCharacters" Display="None" 
                ValidationExpression="\b\d+\b">
            </asp:RegularExpressionValidator>
            <asp:RegularExpressionValidator ApplyStyleSheetSkin="true" ID="RegularExpressionValidator4"
    Runat="server" 
                ErrorMessage="Please enter a positive integer value for the Minimum Symbol Characters field" 
    ControlToValidate="MinimumSymbolCharacters" Display="None" 
                ValidationExpression="\b\d+\b">
            </asp:RegularExpressionValidator>
            <asp:RegularExpressionValidator ApplyStyleSheetSkin="true" ID="RegularExpressionValidator5"
    Runat="server" 
                ErrorMessage="Please enter a positive integer value for the Preferred Password Length field" 
    ControlToValidate="PreferredPasswordLength" Display="None" 
                ValidationExpression="^[1-9]+[0-9]*$">
            </asp:RegularExpressionValidator>
            <asp:RegularExpressionValidator ApplyStyleSheetSkin="true" ID="RegularExpressionValidator6"
    Runat="server" ErrorMessage="Please enter a positive integer value for the Length Weighting field" 
    ControlToValidate="LengthWeighting" Display="None" 
                ValidationExpression="\b\d+\b">
            </asp:RegularExpressionValidator>
            <asp:RegularExpressionValidator ApplyStyleSheetSkin="true" ID="RegularExpressionValidator7"
    Runat="server" ErrorMessage="Please enter a positive integer value for the Numeric Weighting field" 
    ControlToValidate="NumericWeighting" Display="None" 
                ValidationExpression="\b\d+\b">
            </asp:RegularExpressionValidator>
            <asp:RegularExpressionValidator ApplyStyleSheetSkin="true" ID="RegularExpressionValidator8"
    Runat="server" ErrorMessage="Please enter a positive integer value for the Casing Weighting field" 
    ControlToValidate="CasingWeighting" Display="None" 
                ValidationExpression="\b\d+\b">
            </asp:RegularExpressionValidator>
            <asp:RegularExpressionValidator ApplyStyleSheetSkin="true" ID="RegularExpressionValidator9"
    Runat="server" ErrorMessage="Please enter a positive integer value for the Symbol Weighting field" 
    ControlToValidate="SymbolWeighting" Display="None" 
                ValidationExpression="\b\d+\b">
            </asp:RegularExpressionValidator>
        
            <asp:ValidationSummary ApplyStyleSheetSkin="true" ID="ValidationSummary1" runat="server" 
    Height="67px" ShowMessageBox="True" DisplayMode="BulletList" 
                ShowSummary="False" /> 
            </div>
                </div>
            </telerik:RadAjaxPanel>
            </div>
        </td>
    </tr>
    </table>
    
    </form>
</body>
</html>
