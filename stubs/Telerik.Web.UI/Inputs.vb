' Stand-in for the commercial UI control library, written from the page's calls:
' text box, combo box and the item base shared with the menu.
Namespace Telerik.Web.UI
    Public Class TextBoxClientEvents
        Public Property OnValueChanged As String
    End Class

    ' A plain text box: posted text, TextChanged and AutoPostBack come from TextBox.
    Public Class RadTextBox
        Inherits TextBox
        Public Property Skin As String
        ''' <summary>
        ''' The handler names set in ClientEvents are only stored and never rendered, so no client
        ''' script runs in this stub, unlike the library's RadTextBox, where OnValueChanged names a
        ''' client-side function that runs when the value changes.
        ''' </summary>
        Public ReadOnly Property ClientEvents As New TextBoxClientEvents
    End Class

    ' Item of a combo box or menu. Items stay out of the control tree; their owner keeps
    ' their state in its view state, so these flags are the item's own.
    Public Class ControlItem
        Inherits WebControl

        Private _visible As Boolean = True, _enabled As Boolean = True, _toolTip As String = ""
        Public Property Text As String = ""
        Public Property Value As String = ""
        Public Property ImageUrl As String = ""

        Public Overrides Property Visible As Boolean
            Get
                Return _visible
            End Get
            Set(value As Boolean)
                _visible = value
            End Set
        End Property

        Public Overrides Property Enabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                _enabled = value
            End Set
        End Property

        Public Overrides Property ToolTip As String
            Get
                Return _toolTip
            End Get
            Set(value As String)
                _toolTip = If(value, "")
            End Set
        End Property

        Friend Overridable Function SaveState() As Object()
            Return {Text, Value, ImageUrl, _visible, _enabled, _toolTip}
        End Function

        Friend Overridable Sub LoadState(s As Object())
            Text = CStr(s(0)) : Value = CStr(s(1)) : ImageUrl = CStr(s(2))
            _visible = CBool(s(3)) : _enabled = CBool(s(4)) : _toolTip = CStr(s(5))
        End Sub

        Friend Sub WriteTitle(writer As HtmlTextWriter)
            If _toolTip <> "" Then writer.WriteAttribute("title", _toolTip, True)
        End Sub
    End Class

    Public Class RadDataBoundControl
        Inherits WebControl
        Public Property Skin As String
    End Class

    Public Class RadComboBoxItem
        Inherits ControlItem
        Public Property IsSeparator As Boolean
    End Class

    Public Class RadComboBoxItemCollection
        Inherits ObjectModel.Collection(Of RadComboBoxItem)
    End Class

    Public Class RadComboBoxSelectedIndexChangedEventArgs
        Inherits EventArgs
    End Class

    ' Rendered as a <select>; the option values are item indexes.
    Public Class RadComboBox
        Inherits RadDataBoundControl
        Implements IPostBackDataHandler

        Public ReadOnly Property Items As New RadComboBoxItemCollection
        Public Property AutoPostBack As Boolean
        ''' <summary>
        ''' EnableScreenBoundaryDetection and OnClientSelectedIndexChanging are only stored here, as
        ''' is Skin. Nothing renders them. In the library's combo box, the first keeps the dropdown
        ''' inside the screen, the second names a client-side handler that can cancel the change,
        ''' and Skin picks the visual theme.
        ''' </summary>
        Public Property EnableScreenBoundaryDetection As Boolean
        Public Property OnClientSelectedIndexChanging As String
        Public Event SelectedIndexChanged As EventHandler(Of RadComboBoxSelectedIndexChangedEventArgs)

        Public Property SelectedIndex As Integer
            Get
                Dim i = CInt(If(ViewState("Sel"), 0))
                Return If(i < Items.Count, i, -1)
            End Get
            Set(value As Integer)
                ViewState("Sel") = value
            End Set
        End Property

        Public ReadOnly Property SelectedItem As RadComboBoxItem
            Get
                Return If(SelectedIndex >= 0, Items(SelectedIndex), Nothing)
            End Get
        End Property

        ' Selects the item with this value, or else the item with this text (the first item has no value).
        Public Property SelectedValue As String
            Get
                Return If(SelectedItem Is Nothing, "", SelectedItem.Value)
            End Get
            Set(value As String)
                Dim item = If(FindItemByValue(value), FindItemByText(value))
                If item IsNot Nothing Then SelectedIndex = Items.IndexOf(item)
            End Set
        End Property

        Public Function FindItemByText(text As String) As RadComboBoxItem
            Return Items.FirstOrDefault(Function(i) i.Text = text)
        End Function

        Public Function FindItemByValue(value As String) As RadComboBoxItem
            Return Items.FirstOrDefault(Function(i) i.Value = value)
        End Function

        Protected Overrides Function SaveViewState() As Object
            ViewState("Items") = Items.Select(Function(i) i.SaveState()).ToArray()
            Return MyBase.SaveViewState()
        End Function

        Protected Overrides Sub LoadViewState(savedState As Object)
            MyBase.LoadViewState(savedState)
            Dim saved = TryCast(ViewState("Items"), Object())
            If saved Is Nothing Then Return
            If saved.Length <> Items.Count Then
                Items.Clear()
                For Each s In saved : Items.Add(New RadComboBoxItem) : Next
            End If
            For n = 0 To saved.Length - 1 : Items(n).LoadState(CType(saved(n), Object())) : Next
        End Sub

        Protected Overrides ReadOnly Property TagKey As HtmlTextWriterTag
            Get
                Return HtmlTextWriterTag.Select
            End Get
        End Property

        Protected Overrides Sub AddAttributesToRender(writer As HtmlTextWriter)
            writer.AddAttribute(HtmlTextWriterAttribute.Name, UniqueID)
            If AutoPostBack Then writer.AddAttribute(HtmlTextWriterAttribute.Onchange, Page.ClientScript.GetPostBackEventReference(Me, ""))
            MyBase.AddAttributesToRender(writer)
        End Sub

        Protected Overrides Sub RenderContents(writer As HtmlTextWriter)
            For n = 0 To Items.Count - 1
                Dim item = Items(n)
                If Not item.Visible Then Continue For
                writer.WriteBeginTag("option")
                writer.WriteAttribute("value", n.ToString())
                If n = SelectedIndex Then writer.WriteAttribute("selected", "selected")
                If item.IsSeparator Then writer.WriteAttribute("class", "rcbSeparator")
                If item.IsSeparator OrElse Not item.Enabled Then writer.WriteAttribute("disabled", "disabled")
                item.WriteTitle(writer)
                writer.Write(HtmlTextWriter.TagRightChar)
                writer.WriteEncodedText(item.Text)
                writer.WriteEndTag("option")
            Next
        End Sub

        Public Function LoadPostData(postDataKey As String, postCollection As Specialized.NameValueCollection) As Boolean Implements IPostBackDataHandler.LoadPostData
            Dim n As Integer
            ' As in a browser, an item rendered disabled (a separator too) can't be chosen.
            If Not Integer.TryParse(postCollection(postDataKey), n) OrElse n = SelectedIndex OrElse n < 0 OrElse n >= Items.Count OrElse Items(n).IsSeparator OrElse Not Items(n).Enabled Then Return False
            SelectedIndex = n
            Return True
        End Function

        Public Sub RaisePostDataChangedEvent() Implements IPostBackDataHandler.RaisePostDataChangedEvent
            RaiseEvent SelectedIndexChanged(Me, New RadComboBoxSelectedIndexChangedEventArgs)
        End Sub
    End Class
End Namespace
