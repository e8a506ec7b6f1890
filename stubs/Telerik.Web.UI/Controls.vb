' Stand-in for the Telerik.Web.UI control suite, which no registry here serves. It holds only the
' controls and members that edit.aspx uses. Postbacks are whole-page ones: the page ends in the same
' state as after the partial updates that the real AJAX controls stand for. None of the controls is a
' naming container, so the page's script finds its fields by their plain IDs.
Namespace Telerik.Web.UI

    Public Class RadScriptManager
        Inherits Control
        ''' <summary>
        ''' This value is only stored, and nothing in this stub reads it. Telerik's RadScriptManager
        ''' uses it as the timeout for asynchronous postbacks.
        ''' </summary>
        Public Property AsyncPostBackTimeout As Integer
    End Class

    Public Class RadCodeBlock
        Inherits Control
    End Class

    Public Class RadAjaxPanel
        Inherits Panel
    End Class

    <ParseChildren(True)>
    Public Class RadAjaxManager
        Inherits Control
        Public Shadows Property ApplyStyleSheetSkin As Boolean
        Public Property AsyncPostBackTimeout As Integer
        <PersistenceMode(PersistenceMode.InnerProperty)>
        Public ReadOnly Property AjaxSettings As New List(Of AjaxSetting)
        <PersistenceMode(PersistenceMode.InnerProperty)>
        Public ReadOnly Property ClientEvents As New AjaxClientEvents
    End Class

    Public Class AjaxClientEvents
    End Class

    <ParseChildren(True)>
    Public Class AjaxSetting
        Public Property AjaxControlID As String
        <PersistenceMode(PersistenceMode.InnerProperty)>
        Public ReadOnly Property UpdatedControls As New List(Of AjaxUpdatedControl)
    End Class

    Public Class AjaxUpdatedControl
        Public Property ControlID As String
    End Class

    Public Class RadComboBoxItem
        Public Property Text As String
        Public Property Value As String
        Public Property ApplyStyleSheetSkin As Boolean
    End Class

    ''' <summary>A drop-down list that posts its selected value back.</summary>
    Public Class RadComboBox
        Inherits WebControl
        Implements IPostBackDataHandler

        Public Property Skin As String
        <PersistenceMode(PersistenceMode.InnerProperty)>
        Public ReadOnly Property Items As New List(Of RadComboBoxItem)

        Public Property SelectedValue As String
            Get
                Return CStr(ViewState("SelectedValue"))
            End Get
            Set(value As String)
                ViewState("SelectedValue") = value
            End Set
        End Property

        ''' <summary>
        ''' This renders a native select whose name is UniqueID, so the chosen value posts under
        ''' that key. Telerik's RadComboBox renders its own input-and-list markup instead, and this
        ''' stub ignores Skin.
        ''' </summary>
        Protected Overrides ReadOnly Property TagKey As HtmlTextWriterTag
            Get
                Return HtmlTextWriterTag.Select
            End Get
        End Property

        Protected Overrides Sub AddAttributesToRender(writer As HtmlTextWriter)
            writer.AddAttribute(HtmlTextWriterAttribute.Name, UniqueID)
            MyBase.AddAttributesToRender(writer)
        End Sub

        Protected Overrides Sub RenderContents(writer As HtmlTextWriter)
            For Each _item As RadComboBoxItem In Items
                writer.AddAttribute(HtmlTextWriterAttribute.Value, _item.Value)
                If _item.Value = SelectedValue Then writer.AddAttribute(HtmlTextWriterAttribute.Selected, "selected")
                writer.RenderBeginTag(HtmlTextWriterTag.Option)
                writer.WriteEncodedText(_item.Text)
                writer.RenderEndTag()
            Next
        End Sub

        ''' <summary>
        ''' This always returns False, so RaisePostDataChangedEvent is never called. Unlike
        ''' Telerik's RadComboBox, this stub raises no SelectedIndexChanged event.
        ''' </summary>
        Public Function LoadPostData(postDataKey As String, postCollection As Specialized.NameValueCollection) As Boolean Implements IPostBackDataHandler.LoadPostData
            SelectedValue = postCollection(postDataKey)
            Return False
        End Function

        Public Sub RaisePostDataChangedEvent() Implements IPostBackDataHandler.RaisePostDataChangedEvent
        End Sub
    End Class

    Public Class RadTab
        Public Property Text As String
        Public Property ApplyStyleSheetSkin As Boolean
    End Class

    ''' <summary>
    ''' Tabs that show the page view of the same index in the RadMultiPage that MultiPageID names. The
    ''' browser switches them without a postback; the selected index comes back in a hidden field, so
    ''' that a tab stays selected across postbacks.
    ''' </summary>
    Public Class RadTabStrip
        Inherits WebControl
        Implements IPostBackDataHandler

        Public Property Skin As String
        Public Property Orientation As String
        Public Property MultiPageID As String
        ''' <summary>
        ''' CausesValidation and Orientation are stored here but never read. Telerik's RadTabStrip
        ''' validates the page when a tab is clicked if CausesValidation is set, and lays out its
        ''' tabs by Orientation.
        ''' </summary>
        Public Property CausesValidation As Boolean
        <PersistenceMode(PersistenceMode.InnerProperty)>
        Public ReadOnly Property Tabs As New List(Of RadTab)

        Public Property SelectedIndex As Integer
            Get
                Return CInt(If(ViewState("SelectedIndex"), 0))
            End Get
            Set(value As Integer)
                ViewState("SelectedIndex") = value
            End Set
        End Property

        Private ReadOnly Property MultiPage As RadMultiPage
            Get
                Return CType(NamingContainer.FindControl(MultiPageID), RadMultiPage)
            End Get
        End Property

        Protected Overrides ReadOnly Property TagKey As HtmlTextWriterTag
            Get
                Return HtmlTextWriterTag.Div
            End Get
        End Property

        Protected Overrides Sub OnPreRender(e As EventArgs)
            MyBase.OnPreRender(e)
            MultiPage.SelectedIndex = SelectedIndex
            Using _script As New IO.StreamReader(GetType(RadTabStrip).Assembly.GetManifestResourceStream("RadTabStrip.js"))
                Page.ClientScript.RegisterClientScriptBlock(GetType(RadTabStrip), "RadTabStrip", _script.ReadToEnd, True)
            End Using
        End Sub

        Protected Overrides Sub RenderContents(writer As HtmlTextWriter)
            writer.AddAttribute(HtmlTextWriterAttribute.Class, "rtsUL")
            writer.RenderBeginTag(HtmlTextWriterTag.Ul)
            For _index As Integer = 0 To Tabs.Count - 1
                writer.AddAttribute(HtmlTextWriterAttribute.Class, If(_index = SelectedIndex, "rtsLI rtsSelected", "rtsLI"))
                writer.RenderBeginTag(HtmlTextWriterTag.Li)
                writer.AddAttribute(HtmlTextWriterAttribute.Href, "#")
                writer.AddAttribute(HtmlTextWriterAttribute.Onclick, String.Format("return RadTabStrip_select('{0}', '{1}', {2});", ClientID, MultiPage.ClientID, _index))
                writer.RenderBeginTag(HtmlTextWriterTag.A)
                writer.WriteEncodedText(Tabs(_index).Text)
                writer.RenderEndTag()
                writer.RenderEndTag()
            Next
            writer.RenderEndTag()
            writer.AddAttribute(HtmlTextWriterAttribute.Type, "hidden")
            writer.AddAttribute(HtmlTextWriterAttribute.Id, ClientID + "_SelectedIndex")
            writer.AddAttribute(HtmlTextWriterAttribute.Name, UniqueID)
            writer.AddAttribute(HtmlTextWriterAttribute.Value, SelectedIndex.ToString)
            writer.RenderBeginTag(HtmlTextWriterTag.Input)
            writer.RenderEndTag()
        End Sub

        Public Function LoadPostData(postDataKey As String, postCollection As Specialized.NameValueCollection) As Boolean Implements IPostBackDataHandler.LoadPostData
            SelectedIndex = CInt(postCollection(postDataKey))
            Return False
        End Function

        Public Sub RaisePostDataChangedEvent() Implements IPostBackDataHandler.RaisePostDataChangedEvent
        End Sub
    End Class

    ''' <summary>Shows the RadPageView of SelectedIndex and hides the others.</summary>
    Public Class RadMultiPage
        Inherits Panel

        Public Property SelectedIndex As Integer

        Protected Overrides Sub RenderChildren(writer As HtmlTextWriter)
            Dim _index As Integer = 0
            For Each _view As RadPageView In Controls.OfType(Of RadPageView)()
                If _index = SelectedIndex Then _view.Style.Remove("display") Else _view.Style("display") = "none"
                _index += 1
            Next
            MyBase.RenderChildren(writer)
        End Sub
    End Class

    Public Class RadPageView
        Inherits Panel
    End Class

End Namespace
