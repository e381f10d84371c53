' Stand-in for the outside input control library (namespace Telerik.WebControls): a small
' working replacement written from this site's pages, holding only the members they use.
Imports System.Globalization
Imports System.Web.UI
Imports System.Web.UI.WebControls

Namespace Telerik.WebControls

    Public Enum InputButtonsPosition
        Right
        Left
    End Enum

    Public Enum SelectionOnFocus
        CaretToBeginning
        CaretToEnd
        SelectAll
    End Enum

    Public Enum NumericType
        Number
        Percent
        Currency
    End Enum

    ''' <summary>
    ''' A text input named by its UniqueID. It takes its posted text back, keeps its state in view
    ''' state and raises TextChanged when the posted text differs from the one it rendered.
    ''' </summary>
    Public MustInherit Class InputControl
        Inherits WebControl
        Implements IPostBackDataHandler

        Public Event TextChanged As EventHandler

        Public Property Skin() As String
            Get
                Return If(CStr(ViewState("Skin")), "Default")
            End Get
            Set(ByVal value As String)
                ViewState("Skin") = value
            End Set
        End Property

        ''' <summary>A virtual path holding one folder a skin, each with its styles.css.</summary>
        Public Property SkinsPath() As String
            Get
                Return If(CStr(ViewState("SkinsPath")), "~/Skins")
            End Get
            Set(ByVal value As String)
                ViewState("SkinsPath") = value
            End Set
        End Property

        Public Property AutoPostBack() As Boolean
            Get
                Return ViewState("AutoPostBack") IsNot Nothing AndAlso CBool(ViewState("AutoPostBack"))
            End Get
            Set(ByVal value As Boolean)
                ViewState("AutoPostBack") = value
            End Set
        End Property

        Public Property Culture() As CultureInfo
            Get
                Return If(CType(ViewState("Culture"), CultureInfo), CultureInfo.CurrentCulture)
            End Get
            Set(ByVal value As CultureInfo)
                ViewState("Culture") = value
            End Set
        End Property

        ''' <summary>The text the input shows.</summary>
        Protected MustOverride Function DisplayText() As String

        ''' <summary>Takes a posted text that differs from the rendered one; True when the value changed.</summary>
        Protected MustOverride Function TakePosted(ByVal text As String) As Boolean

        Public Function LoadPostData(ByVal postDataKey As String, ByVal postCollection As System.Collections.Specialized.NameValueCollection) As Boolean Implements IPostBackDataHandler.LoadPostData
            Dim posted As String = postCollection(postDataKey)
            If posted = CStr(ViewState("Rendered")) Then Return False
            Return TakePosted(posted)
        End Function

        Public Sub RaisePostDataChangedEvent() Implements IPostBackDataHandler.RaisePostDataChangedEvent
            RaiseEvent TextChanged(Me, EventArgs.Empty)
        End Sub

        Protected Overrides Function SaveViewState() As Object
            ViewState("Rendered") = DisplayText()
            Return MyBase.SaveViewState()
        End Function

        Protected Overrides Sub Render(ByVal writer As HtmlTextWriter)
            writer.Write("<link rel=""stylesheet"" type=""text/css"" href=""{0}"" />", ResolveUrl(SkinsPath.TrimEnd("/"c) & "/" & Skin & "/styles.css"))
            writer.AddAttribute(HtmlTextWriterAttribute.Class, "input_" & Skin)
            writer.AddAttribute(HtmlTextWriterAttribute.Type, "text")
            writer.AddAttribute(HtmlTextWriterAttribute.Id, ClientID)
            writer.AddAttribute(HtmlTextWriterAttribute.Name, UniqueID)
            writer.AddAttribute(HtmlTextWriterAttribute.Value, DisplayText())
            If AutoPostBack Then writer.AddAttribute("onchange", Page.ClientScript.GetPostBackEventReference(Me, ""))
            AddInputAttributes(writer)
            writer.RenderBeginTag(HtmlTextWriterTag.Input)
            writer.RenderEndTag()
        End Sub

        Protected Overridable Sub AddInputAttributes(ByVal writer As HtmlTextWriter)
        End Sub
    End Class

    <ValidationProperty("Text")>
    Public Class RadTextBox
        Inherits InputControl

        Public Property Text() As String
            Get
                Return If(CStr(ViewState("Text")), "")
            End Get
            Set(ByVal value As String)
                ViewState("Text") = value
            End Set
        End Property

        Public Property EmptyMessage() As String
            Get
                Return If(CStr(ViewState("EmptyMessage")), "")
            End Get
            Set(ByVal value As String)
                ViewState("EmptyMessage") = value
            End Set
        End Property

        ''' <summary>The input's button shows only once a position is set.</summary>
        Public Property ButtonsPosition() As InputButtonsPosition
            Get
                Return If(ViewState("ButtonsPosition") Is Nothing, InputButtonsPosition.Right, CType(ViewState("ButtonsPosition"), InputButtonsPosition))
            End Get
            Set(ByVal value As InputButtonsPosition)
                ViewState("ButtonsPosition") = value
            End Set
        End Property

        ''' <summary>Focus leaves the browser's own selection until this is set.</summary>
        Public Property SelectionOnFocus() As SelectionOnFocus
            Get
                Return If(ViewState("SelectionOnFocus") Is Nothing, SelectionOnFocus.CaretToEnd, CType(ViewState("SelectionOnFocus"), SelectionOnFocus))
            End Get
            Set(ByVal value As SelectionOnFocus)
                ViewState("SelectionOnFocus") = value
            End Set
        End Property

        Protected Overrides Function DisplayText() As String
            Return Text
        End Function

        Protected Overrides Function TakePosted(ByVal text As String) As Boolean
            Dim changed As Boolean = text <> Me.Text
            Me.Text = text
            Return changed
        End Function

        Protected Overrides Sub AddInputAttributes(ByVal writer As HtmlTextWriter)
            ' The library fills the empty box with the message as its shown text, in its own
            ' empty-message style, while Text stays empty. This stub instead uses the browser's
            ' placeholder attribute, so the message is never the input's value.
            If EmptyMessage <> "" Then writer.AddAttribute("placeholder", EmptyMessage)
            If ViewState("SelectionOnFocus") Is Nothing Then Return
            Select Case SelectionOnFocus
                Case SelectionOnFocus.CaretToBeginning
                    writer.AddAttribute("onfocus", "var t=this;setTimeout(function(){t.setSelectionRange(0,0);},0);")
                Case SelectionOnFocus.CaretToEnd
                    writer.AddAttribute("onfocus", "var t=this;setTimeout(function(){t.setSelectionRange(t.value.length,t.value.length);},0);")
                Case SelectionOnFocus.SelectAll
                    writer.AddAttribute("onfocus", "var t=this;setTimeout(function(){t.select();},0);")
            End Select
        End Sub

        Protected Overrides Sub Render(ByVal writer As HtmlTextWriter)
            Dim button As String = If(ViewState("ButtonsPosition") Is Nothing, "", "<span class=""inputButton""></span>")
            If ButtonsPosition = InputButtonsPosition.Left Then writer.Write(button)
            MyBase.Render(writer)
            If ButtonsPosition = InputButtonsPosition.Right Then writer.Write(button)
        End Sub
    End Class

    ''' <summary>Validators read Value, written in the server's culture.</summary>
    <ValidationProperty("Value")>
    Public Class RadNumericTextBox
        Inherits InputControl

        Public Property Value() As Nullable(Of Double)
            Get
                Return CType(ViewState("Value"), Nullable(Of Double))
            End Get
            Set(ByVal value As Nullable(Of Double))
                ViewState("Value") = value
            End Set
        End Property

        Public Property Type() As NumericType
            Get
                Return If(ViewState("Type") Is Nothing, NumericType.Number, CType(ViewState("Type"), NumericType))
            End Get
            Set(ByVal value As NumericType)
                ViewState("Type") = value
            End Set
        End Property

        ''' <summary>The plain number in Culture; setting it parses the text in Culture.</summary>
        Public Property Text() As String
            Get
                Return If(Value.HasValue, Value.Value.ToString(Culture), "")
            End Get
            Set(ByVal value As String)
                Dim number As Double
                If Double.TryParse(value.Replace(Culture.NumberFormat.PercentSymbol, ""), NumberStyles.Any, Culture, number) Then
                    Me.Value = number
                Else
                    Me.Value = Nothing
                End If
            End Set
        End Property

        Protected Overrides Function DisplayText() As String
            If Not Value.HasValue Then Return ""
            Select Case Type
                Case NumericType.Currency
                    Return Value.Value.ToString("C", Culture)
                Case NumericType.Percent
                    Return (Value.Value / 100).ToString("P", Culture)
                Case Else
                    Return Value.Value.ToString("N", Culture)
            End Select
        End Function

        Protected Overrides Function TakePosted(ByVal text As String) As Boolean
            Dim old As Nullable(Of Double) = Value
            Me.Text = text
            Return Not old.Equals(Value)
        End Function
    End Class

    ''' <summary>Validators read ValidationDate, the date as yyyy/MM/dd.</summary>
    <ValidationProperty("ValidationDate")>
    Public Class RadDateInput
        Inherits InputControl

        <ComponentModel.TypeConverter(GetType(DateMarkupConverter))>
        Public Property SelectedDate() As Nullable(Of DateTime)
            Get
                Return CType(ViewState("SelectedDate"), Nullable(Of DateTime))
            End Get
            Set(ByVal value As Nullable(Of DateTime))
                ViewState("SelectedDate") = value
            End Set
        End Property

        Public ReadOnly Property IsEmpty() As Boolean
            Get
                Return Not SelectedDate.HasValue
            End Get
        End Property

        Public Property DateFormat() As String
            Get
                Return If(CStr(ViewState("DateFormat")), "d")
            End Get
            Set(ByVal value As String)
                ViewState("DateFormat") = value
            End Set
        End Property

        Public ReadOnly Property ValidationDate() As String
            Get
                Return If(IsEmpty, "", SelectedDate.Value.ToString("yyyy\/MM\/dd", CultureInfo.InvariantCulture))
            End Get
        End Property

        Protected Overrides Function DisplayText() As String
            Return If(IsEmpty, "", SelectedDate.Value.ToString(DateFormat, Culture))
        End Function

        ''' <summary>Reads the text by DateFormat first, then by Culture; text that is no date empties the input.</summary>
        Protected Overrides Function TakePosted(ByVal text As String) As Boolean
            Dim old As Nullable(Of DateTime) = SelectedDate
            Dim parsed As DateTime
            If DateTime.TryParseExact(text, DateFormat, Culture, DateTimeStyles.AllowWhiteSpaces, parsed) OrElse DateTime.TryParse(text, Culture, DateTimeStyles.AllowWhiteSpaces, parsed) Then
                SelectedDate = parsed
            Else
                SelectedDate = Nothing
            End If
            Return Not old.Equals(SelectedDate)
        End Function
    End Class

    ''' <summary>Lets a view set SelectedDate: the page compiler writes the date as New DateTime(ticks).</summary>
    Friend Class DateMarkupConverter
        Inherits ComponentModel.DateTimeConverter

        Public Overrides Function CanConvertTo(ByVal context As ComponentModel.ITypeDescriptorContext, ByVal destinationType As Type) As Boolean
            Return destinationType Is GetType(ComponentModel.Design.Serialization.InstanceDescriptor) OrElse MyBase.CanConvertTo(context, destinationType)
        End Function

        Public Overrides Function ConvertTo(ByVal context As ComponentModel.ITypeDescriptorContext, ByVal culture As CultureInfo, ByVal value As Object, ByVal destinationType As Type) As Object
            If destinationType IsNot GetType(ComponentModel.Design.Serialization.InstanceDescriptor) Then Return MyBase.ConvertTo(context, culture, value, destinationType)
            Return New ComponentModel.Design.Serialization.InstanceDescriptor(GetType(DateTime).GetConstructor({GetType(Long)}), {CDate(value).Ticks})
        End Function
    End Class
End Namespace
