' Host shim for Mono's ASP.NET, named in web.config. Mono's client-side Page_ClientValidate passes over
' a validator that has no ControlToValidate, such as a CustomValidator that checks several fields at
' once, where ASP.NET runs its client function. This module adds a script to each page with validators
' that lets Mono's own validation reach them.
Imports System.Web.UI

Public Class ClientValidationModule
    Implements IHttpModule

    Private Const Script As String =
        "var monoPageClientValidate = Page_ClientValidate, monoGetElement = GetElement;" +
        "Page_ClientValidate = function (group) {" +
        "    GetElement = function (id) { return id ? monoGetElement(id) : document; };" +
        "    try { return monoPageClientValidate(group); } finally { GetElement = monoGetElement; }" +
        "};"

    Public Sub Init(application As HttpApplication) Implements IHttpModule.Init
        AddHandler application.PreRequestHandlerExecute,
            Sub()
                Dim _page As Page = TryCast(application.Context.Handler, Page)
                If _page IsNot Nothing Then
                    AddHandler _page.PreRenderComplete,
                        Sub()
                            If _page.Validators.Count > 0 Then _page.ClientScript.RegisterStartupScript(GetType(ClientValidationModule), "ClientValidation", Script, True)
                        End Sub
                End If
            End Sub
    End Sub

    Public Sub Dispose() Implements IHttpModule.Dispose
    End Sub
End Class
