' Stand-in for the outside input control library (namespace Telerik.WebControls): a small
' working replacement written from this site's pages, holding only the members they use.
Imports System.Text
Imports System.Web
Imports System.Web.UI

Namespace Telerik.WebControls

    ''' <summary>
    ''' One part of a mask. In a mask string '#' is a digit, 'L' an upper-case letter, 'l' a
    ''' lower-case letter, '&lt;lo..hi&gt;' a whole number in that range, '&lt;a|b|c&gt;' one of a
    ''' list, '\' makes the next character literal, and any other character is literal text.
    ''' </summary>
    Public MustInherit Class MaskPart
        Friend Const Prompt As Char = "_"c

        ''' <summary>How many positions the part takes: one unless the part says otherwise.</summary>
        Friend Overridable ReadOnly Property Width() As Integer
            Get
                Return 1
            End Get
        End Property

        Friend MustOverride Function ToMask() As String

        ''' <summary>Reads the part's value from text at pos, moving pos past it; "" when none fits.</summary>
        Friend MustOverride Function Take(ByVal text As String, ByRef pos As Integer) As String

        ''' <summary>Reads one position, kept only when fits says so.</summary>
        Friend Shared Function TakeChar(ByVal text As String, ByRef pos As Integer, ByVal fits As Func(Of Char, Boolean)) As String
            If pos >= text.Length Then Return ""
            pos += 1
            Return If(fits(text(pos - 1)), text(pos - 1).ToString(), "")
        End Function
    End Class

    Public Class LiteralMaskPart
        Inherits MaskPart

        Public Property Text() As String = ""

        Friend Overrides ReadOnly Property Width() As Integer
            Get
                Return Text.Length
            End Get
        End Property

        Friend Overrides Function ToMask() As String
            Dim mask As New StringBuilder()
            For Each c As Char In Text
                If "#Ll<\".IndexOf(c) >= 0 Then mask.Append("\"c)
                mask.Append(c)
            Next
            Return mask.ToString()
        End Function

        ''' <summary>Skips the literal where it was typed; it may be left out.</summary>
        Friend Overrides Function Take(ByVal text As String, ByRef pos As Integer) As String
            If String.CompareOrdinal(text, pos, Me.Text, 0, Me.Text.Length) = 0 Then pos += Me.Text.Length
            Return Me.Text
        End Function
    End Class

    Public Class DigitMaskPart
        Inherits MaskPart

        Friend Overrides Function ToMask() As String
            Return "#"
        End Function

        Friend Overrides Function Take(ByVal text As String, ByRef pos As Integer) As String
            Return TakeChar(text, pos, AddressOf Char.IsDigit)
        End Function
    End Class

    Public Class UpperMaskPart
        Inherits MaskPart

        Friend Overrides Function ToMask() As String
            Return "L"
        End Function

        Friend Overrides Function Take(ByVal text As String, ByRef pos As Integer) As String
            Return TakeChar(text, pos, AddressOf Char.IsLetter).ToUpperInvariant()
        End Function
    End Class

    Public Class LowerMaskPart
        Inherits MaskPart

        Friend Overrides Function ToMask() As String
            Return "l"
        End Function

        Friend Overrides Function Take(ByVal text As String, ByRef pos As Integer) As String
            Return TakeChar(text, pos, AddressOf Char.IsLetter).ToLowerInvariant()
        End Function
    End Class

    Public Class NumericRangeMaskPart
        Inherits MaskPart

        Public Property LowerLimit() As Integer
        Public Property UpperLimit() As Integer

        Friend Overrides ReadOnly Property Width() As Integer
            Get
                Return Math.Max(LowerLimit.ToString().Length, UpperLimit.ToString().Length)
            End Get
        End Property

        Friend Overrides Function ToMask() As String
            Return "<" & LowerLimit & ".." & UpperLimit & ">"
        End Function

        ''' <summary>Reads up to Width digits; a number outside the range is not taken.</summary>
        Friend Overrides Function Take(ByVal text As String, ByRef pos As Integer) As String
            Dim digits As String = ""
            Dim start As Integer = pos
            While pos < text.Length AndAlso pos - start < Width AndAlso (Char.IsDigit(text(pos)) OrElse text(pos) = Prompt)
                If text(pos) <> Prompt Then digits &= text(pos)
                pos += 1
            End While
            If digits = "" OrElse Integer.Parse(digits) < LowerLimit OrElse Integer.Parse(digits) > UpperLimit Then Return ""
            Return digits
        End Function
    End Class

    Public Class EnumerationMaskPart
        Inherits MaskPart

        Public ReadOnly Property Items() As New List(Of String)

        Friend Overrides ReadOnly Property Width() As Integer
            Get
                Return If(Items.Count = 0, 0, Items.Max(Function(item) item.Length))
            End Get
        End Property

        Friend Overrides Function ToMask() As String
            Return "<" & String.Join("|", Items) & ">"
        End Function

        ''' <summary>Takes the longest item typed at pos, and the prompts that pad it.</summary>
        Friend Overrides Function Take(ByVal text As String, ByRef pos As Integer) As String
            Dim found As String = ""
            For Each item As String In Items
                If item.Length > found.Length AndAlso String.CompareOrdinal(text, pos, item, 0, item.Length) = 0 Then found = item
            Next
            pos += found.Length
            While pos < text.Length AndAlso text(pos) = Prompt
                pos += 1
            End While
            Return found
        End Function
    End Class

    ''' <summary>
    ''' An input held to a mask. Text is what was typed, TextWithLiterals adds the mask's literal
    ''' text, TextWithPrompt fills empty positions with the prompt character, and
    ''' TextWithPromptAndLiterals, which the input shows, does both.
    ''' </summary>
    <ValidationProperty("Text")>
    Public Class RadMaskedTextBox
        Inherits InputControl

        Private parts As List(Of MaskPart)

        Public ReadOnly Property MaskParts() As List(Of MaskPart)
            Get
                If parts Is Nothing Then parts = ParseMask(If(CStr(ViewState("Mask")), ""))
                Return parts
            End Get
        End Property

        Public Property Mask() As String
            Get
                Return String.Concat(MaskParts.Select(Function(part) part.ToMask()))
            End Get
            Set(ByVal value As String)
                parts = ParseMask(value)
            End Set
        End Property

        Public Property ShowHint() As Boolean
            Get
                Return ViewState("ShowHint") IsNot Nothing AndAlso CBool(ViewState("ShowHint"))
            End Get
            Set(ByVal value As Boolean)
                ViewState("ShowHint") = value
            End Set
        End Property

        Public Property Text() As String
            Get
                Return Join(False, False)
            End Get
            Set(ByVal value As String)
                ViewState("Text") = value
            End Set
        End Property

        Public ReadOnly Property TextWithPrompt() As String
            Get
                Return Join(True, False)
            End Get
        End Property

        Public ReadOnly Property TextWithLiterals() As String
            Get
                Return Join(False, True)
            End Get
        End Property

        Public ReadOnly Property TextWithPromptAndLiterals() As String
            Get
                Return Join(True, True)
            End Get
        End Property

        ''' <summary>Holds the typed text to the parts: what does not fit a position is left out.</summary>
        Private Function Join(ByVal withPrompt As Boolean, ByVal withLiterals As Boolean) As String
            Dim typed As String = If(CStr(ViewState("Text")), "")
            Dim pos As Integer = 0
            Dim result As New StringBuilder()
            For Each part As MaskPart In MaskParts
                Dim value As String = part.Take(typed, pos)
                If TypeOf part Is LiteralMaskPart Then
                    If withLiterals Then result.Append(value)
                Else
                    result.Append(value)
                    If withPrompt Then result.Append(MaskPart.Prompt, part.Width - value.Length)
                End If
            Next
            Return result.ToString()
        End Function

        Private Shared Function ParseMask(ByVal mask As String) As List(Of MaskPart)
            Dim result As New List(Of MaskPart)
            Dim i As Integer = 0
            While i < mask.Length
                Dim c As Char = mask(i)
                Dim close As Integer = If(c = "<"c, mask.IndexOf(">"c, i), -1)
                If c = "#"c Then
                    result.Add(New DigitMaskPart())
                ElseIf c = "L"c Then
                    result.Add(New UpperMaskPart())
                ElseIf c = "l"c Then
                    result.Add(New LowerMaskPart())
                ElseIf close > 0 Then
                    Dim inner As String = mask.Substring(i + 1, close - i - 1)
                    Dim limits() As String = inner.Split(New String() {".."}, StringSplitOptions.None)
                    If limits.Length = 2 Then
                        result.Add(New NumericRangeMaskPart() With {.LowerLimit = Integer.Parse(limits(0)), .UpperLimit = Integer.Parse(limits(1))})
                    Else
                        Dim part As New EnumerationMaskPart()
                        part.Items.AddRange(inner.Split("|"c))
                        result.Add(part)
                    End If
                    i = close
                Else
                    If c = "\"c AndAlso i + 1 < mask.Length Then i += 1
                    Dim last As LiteralMaskPart = TryCast(If(result.Count = 0, Nothing, result(result.Count - 1)), LiteralMaskPart)
                    If last Is Nothing Then
                        last = New LiteralMaskPart()
                        result.Add(last)
                    End If
                    last.Text &= mask(i)
                End If
                i += 1
            End While
            Return result
        End Function

        Protected Overrides Sub LoadViewState(ByVal savedState As Object)
            MyBase.LoadViewState(savedState)
            parts = Nothing
        End Sub

        Protected Overrides Function SaveViewState() As Object
            ViewState("Mask") = Mask
            Return MyBase.SaveViewState()
        End Function

        Protected Overrides Function DisplayText() As String
            Return TextWithPromptAndLiterals
        End Function

        Protected Overrides Function TakePosted(ByVal text As String) As Boolean
            Dim old As String = Me.Text
            Me.Text = text
            Return old <> Me.Text
        End Function

        Protected Overrides Sub Render(ByVal writer As HtmlTextWriter)
            MyBase.Render(writer)
            If ShowHint Then writer.Write("<span class=""hint"">{0}</span>", HttpUtility.HtmlEncode(Mask))
        End Sub
    End Class
End Namespace
