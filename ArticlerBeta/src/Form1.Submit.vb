Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Refreshes the two output boxes from the fields: html gets the full description as it
    ''' stands, and bb gets it as BBCode. frmHtmlToBB converts Text5 into bb when it loads and
    ''' then closes itself. The fields' KeyPress handlers call this before the key reaches the
    ''' field, so the refresh waits until the key has been handled.
    ''' </summary>
    Private Sub reload_text()
        BeginInvoke(New MethodInvoker(Sub()
                                          Dim typing As Control = ActiveControl
                                          html.Text = Text5.Text
                                          frmHtmlToBB.Show()
                                          ' frmHtmlToBB takes the focus while it converts, and
                                          ' closing it does not give it back.
                                          If typing IsNot Nothing Then typing.Focus()
                                      End Sub))
    End Sub

    ''' <summary>
    ''' Number of an unlock request: each character of text is combined (Xor) with the key's
    ''' character at the same position, the key repeating, and written as four hex digits, so the
    ''' result fits in a URL.
    ''' </summary>
    Private Function encr(ByVal text As String, ByVal key As String) As String
        Dim i As Integer
        Dim res As String = ""
        For i = 1 To Len(text)
            res = res & Hex(AscW(Mid(text, i, 1)) Xor AscW(Mid(key, (i - 1) Mod Len(key) + 1, 1))).PadLeft(4, "0"c)
        Next
        Return res
    End Function

    ''' <summary>
    ''' Заполнить: fills the open page's text inputs and text areas from the article fields. The
    ''' lower-cased name attribute picks the first field whose word it contains.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        If wb.Document Is Nothing Then Exit Sub
        Dim kinds() As String = {"", "text", "email", "url", "tel", "search"}
        Dim words() As String = {"mail", "title", "key", "url", "link", "site", "company", "firm", "phone", "tel", "short", "desc", "text", "full", "name", "author"}
        Dim fields() As TextBox = {Text1, Text3, Text2, Text6, Text6, Text6, Text8, Text8, Text9, Text9, Text4, Text5, Text5, Text5, Text7, Text7}
        Dim i As Integer
        For Each tag As String In New String() {"input", "textarea"}
            For Each el As HtmlElement In wb.Document.GetElementsByTagName(tag)
                ' Only fields a user types into: hidden, checkbox, radio and button inputs keep
                ' their values.
                If Array.IndexOf(kinds, LCase(el.GetAttribute("type"))) = -1 Then Continue For
                Dim nm As String = LCase(el.GetAttribute("name"))
                For i = 0 To words.Length - 1
                    If nm <> "" And InStr(nm, words(i)) <> 0 Then
                        el.SetAttribute("value", fields(i).Text)
                        Exit For
                    End If
                Next
            Next
        Next
    End Sub

    ''' <summary>
    ''' Отправить: submits the page's first form.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        If wb.Document Is Nothing Then Exit Sub
        If wb.Document.Forms.Count = 0 Then Exit Sub
        wb.Document.Forms(0).InvokeMember("submit")
    End Sub
End Class
