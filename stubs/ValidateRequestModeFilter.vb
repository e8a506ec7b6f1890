' Host shim for Mono's ASP.NET, named in web.config. Mono's System.Web lacks Control.ValidateRequestMode,
' so this parser filter reads the @Page attribute ValidateRequestMode="Disabled" as ValidateRequest="false"
' (with requestValidationMode 2.0): the page parses and skips request validation as it does under IIS.
' Mono compiles a CodeFile without the WithEvents fields that its Handles clauses need, so the filter
' drops CodeFile and the page inherits the class that the build compiled into bin from the code file and
' its designer file. Everything else the parser allows as by default.
Imports System.Web.UI

Public Class ValidateRequestModeFilter
    Inherits PageParserFilter

    Public Overrides Sub PreprocessDirective(directiveName As String, attributes As IDictionary)
        attributes.Remove("CodeFile")
        If String.Equals(CStr(attributes("ValidateRequestMode")), "Disabled", StringComparison.OrdinalIgnoreCase) Then
            attributes.Remove("ValidateRequestMode")
            attributes("ValidateRequest") = "false"
        End If
        MyBase.PreprocessDirective(directiveName, attributes)
    End Sub

    Public Overrides ReadOnly Property AllowCode As Boolean
        Get
            Return True
        End Get
    End Property

    Public Overrides Function AllowBaseType(baseType As Type) As Boolean
        Return True
    End Function

    Public Overrides Function AllowControl(controlType As Type, builder As ControlBuilder) As Boolean
        Return True
    End Function

    Public Overrides Function AllowVirtualReference(referenceVirtualPath As String, referenceType As VirtualReferenceType) As Boolean
        Return True
    End Function

    Public Overrides Function AllowServerSideInclude(includeVirtualPath As String) As Boolean
        Return True
    End Function

    Public Overrides ReadOnly Property NumberOfControlsAllowed As Integer
        Get
            Return -1
        End Get
    End Property

    Public Overrides ReadOnly Property NumberOfDirectDependenciesAllowed As Integer
        Get
            Return -1
        End Get
    End Property

    Public Overrides ReadOnly Property TotalNumberOfDependenciesAllowed As Integer
        Get
            Return -1
        End Get
    End Property
End Class
