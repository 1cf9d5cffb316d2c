''' <summary>
''' Converts the HTML in Text5 to BBCode. Each tag handler rewrites only the first matching pair;
''' the "&lt;" and "&gt;" handlers then turn every remaining angle bracket into a square one.
''' </summary>
Friend Class frmHtmlToBB
	Inherits System.Windows.Forms.Form
	
	''' <summary>
	''' Replaces the first &lt;b&gt; and the first &lt;/b&gt; with [b] and [/b]. Clicking again
	''' converts the next pair.
	''' </summary>
	Private Sub Command1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command1.Click
		Dim Format1, Format2 As Object
		Dim InStrLoc1, InStrLoc2 As Object
		Format1 = "<b>"
		Format2 = "</b>"
		'UPGRADE_WARNING: Couldn't resolve default property of object Format1. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		'UPGRADE_WARNING: Couldn't resolve default property of object InStr(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		On Error Resume Next
		' InStr is 1-based and returns 0 when the tag is absent, while SelectionStart is 0-based,
		' hence the "- 1" below.
		InStrLoc1 = InStr(1, Text5.Text, Format1)
		'UPGRADE_WARNING: Couldn't resolve default property of object Format2. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		'UPGRADE_WARNING: Couldn't resolve default property of object InStr(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		On Error Resume Next
		InStrLoc2 = InStr(1, Text5.Text, Format2)
		' Both tags must be present, otherwise the text is left unchanged.
		If InStrLoc1 = 0 Or InStrLoc2 = 0 Then Exit Sub
		If (InStrLoc1 <> "" And InStrLoc2 <> "") And (InStrLoc1 <> "0" And InStrLoc2 <> "0") Then
			'UPGRADE_ISSUE: Control Text5 does not support an Undo method. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="3C47BA34-AA85-476B-BEFB-038334CA5501"'
			Text5.Focus()
			'UPGRADE_WARNING: Couldn't resolve default property of object InStrLoc1. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			Text5.SelectionStart = InStrLoc1 - 1
			'UPGRADE_WARNING: Couldn't resolve default property of object Format1. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			Text5.SelectionLength = Len(Format1)
			' "[b]" has the same length as "<b>", so InStrLoc2, found before this edit, still
			' points at </b> whether it comes before or after <b>.
			Text5.SelectedText = "[b]"
			'UPGRADE_WARNING: Couldn't resolve default property of object InStrLoc2. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			Text5.SelectionStart = InStrLoc2 - 1
			'UPGRADE_WARNING: Couldn't resolve default property of object Format2. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			Text5.SelectionLength = Len(Format2)
			Text5.SelectedText = "[/b]"
			InStrLoc1 = ""
			InStrLoc2 = ""
		End If
	End Sub
	
	''' <summary>
	''' Turns the first &lt;a href ... &lt;/a&gt; into [url ... [/url]. The rest of the opening tag
	''' stays, and its "&gt;" becomes "]" in Command8, so &lt;a href=x&gt;y&lt;/a&gt; ends up as
	''' [url=x]y[/url].
	''' </summary>
	Private Sub Command2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command2.Click
		Dim Format1, Format2 As Object
		Dim InStrLoc1, InStrLoc2 As Object
		Format1 = "<a href"
		Format2 = "</a>"
		'UPGRADE_WARNING: Couldn't resolve default property of object InStr(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		On Error Resume Next
		InStrLoc1 = InStr(1, Text5.Text, "<a href")
		'UPGRADE_WARNING: Couldn't resolve default property of object InStr(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		On Error Resume Next
		' Searched from InStrLoc1, so that the closing tag is the one after the opening tag.
		InStrLoc2 = InStr(InStrLoc1, Text5.Text, "</a>")
		If InStrLoc1 = 0 Or InStrLoc2 = 0 Then Exit Sub
		If InStrLoc1 <> "" And InStrLoc2 <> "" Then
			'UPGRADE_ISSUE: Control Text5 does not support an Undo method. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="3C47BA34-AA85-476B-BEFB-038334CA5501"'
			Text5.Focus()
			'UPGRADE_WARNING: Couldn't resolve default property of object InStrLoc1. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			Text5.SelectionStart = InStrLoc1 - 1
			'UPGRADE_WARNING: Couldn't resolve default property of object Format1. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			Text5.SelectionLength = Len(Format1)
			' "[url" is 3 characters shorter than "<a href". As </a> comes after <a href, the
			' closing tag moves 3 places left.
			Text5.SelectedText = "[url"
			'UPGRADE_WARNING: Couldn't resolve default property of object InStrLoc2. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			Text5.SelectionStart = InStrLoc2 - 4
			'UPGRADE_WARNING: Couldn't resolve default property of object Format2. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			Text5.SelectionLength = Len(Format2)
			' InStrLoc2 - 4 is the 0-based start (InStrLoc2 - 1) minus that shift of 3. For <a
			' href=x>y</a>, </a> is found at 12, and after the first edit it starts at index 8.
			Text5.SelectedText = "[/url]"
			InStrLoc1 = ""
			InStrLoc2 = ""
		End If
	End Sub
	
	Private Sub Command3_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command3.Click
		Dim Format1, Format2 As Object
		Dim InStrLoc1, InStrLoc2 As Object
		Format1 = "<i>"
		Format2 = "</i>"
		InStrLoc1 = ""
		InStrLoc2 = ""
		'UPGRADE_WARNING: Couldn't resolve default property of object Format1. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		'UPGRADE_WARNING: Couldn't resolve default property of object InStr(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		On Error Resume Next
		InStrLoc1 = InStr(1, Text5.Text, Format1)
		'UPGRADE_WARNING: Couldn't resolve default property of object Format2. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		'UPGRADE_WARNING: Couldn't resolve default property of object InStr(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		On Error Resume Next
		InStrLoc2 = InStr(1, Text5.Text, Format2)
		If InStrLoc1 = 0 Or InStrLoc2 = 0 Then Exit Sub
		If (InStrLoc1 <> "" And InStrLoc2 <> "") And (InStrLoc1 <> "0" And InStrLoc2 <> "0") Then
			'UPGRADE_ISSUE: Control Text5 does not support an Undo method. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="3C47BA34-AA85-476B-BEFB-038334CA5501"'
			Text5.Focus()
			'UPGRADE_WARNING: Couldn't resolve default property of object InStrLoc1. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			Text5.SelectionStart = InStrLoc1 - 1
			'UPGRADE_WARNING: Couldn't resolve default property of object Format1. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			Text5.SelectionLength = Len(Format1)
			Text5.SelectedText = "[i]"
			'UPGRADE_WARNING: Couldn't resolve default property of object InStrLoc2. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			Text5.SelectionStart = InStrLoc2 - 1
			'UPGRADE_WARNING: Couldn't resolve default property of object Format2. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			Text5.SelectionLength = Len(Format2)
			Text5.SelectedText = "[/i]"
			InStrLoc1 = ""
			InStrLoc2 = ""
		End If
	End Sub
	
	Private Sub Command4_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command4.Click
		Dim Format1, Format2 As Object
		Dim InStrLoc1, InStrLoc2 As Object
		Format1 = "<u>"
		Format2 = "</u>"
		InStrLoc1 = ""
		InStrLoc2 = ""
		'UPGRADE_WARNING: Couldn't resolve default property of object Format1. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		'UPGRADE_WARNING: Couldn't resolve default property of object InStr(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		On Error Resume Next
		InStrLoc1 = InStr(1, Text5.Text, Format1)
		'UPGRADE_WARNING: Couldn't resolve default property of object Format2. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		'UPGRADE_WARNING: Couldn't resolve default property of object InStr(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		On Error Resume Next
		InStrLoc2 = InStr(1, Text5.Text, Format2)
		If InStrLoc1 = 0 Or InStrLoc2 = 0 Then Exit Sub
		If (InStrLoc1 <> "" And InStrLoc2 <> "") And (InStrLoc1 <> "0" And InStrLoc2 <> "0") Then
			'UPGRADE_ISSUE: Control Text5 does not support an Undo method. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="3C47BA34-AA85-476B-BEFB-038334CA5501"'
			Text5.Focus()
			'UPGRADE_WARNING: Couldn't resolve default property of object InStrLoc1. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			Text5.SelectionStart = InStrLoc1 - 1
			'UPGRADE_WARNING: Couldn't resolve default property of object Format1. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			Text5.SelectionLength = Len(Format1)
			Text5.SelectedText = "[u]"
			'UPGRADE_WARNING: Couldn't resolve default property of object InStrLoc2. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			Text5.SelectionStart = InStrLoc2 - 1
			'UPGRADE_WARNING: Couldn't resolve default property of object Format2. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			Text5.SelectionLength = Len(Format2)
			Text5.SelectedText = "[/u]"
			InStrLoc1 = ""
			InStrLoc2 = ""
		End If
	End Sub
	
	''' <summary>
	''' Runs all conversions, hands the result to the main window's bb box and hides this window.
	''' The tag handlers must run before Command8 and Command7, because once the brackets are
	''' swapped the searches for "&lt;b&gt;", "&lt;a href" and so on no longer match.
	''' </summary>
	Private Sub Command56_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command56.Click
		Command1_Click(Command1, New System.EventArgs())
		Command2_Click(Command2, New System.EventArgs())
		Command3_Click(Command3, New System.EventArgs())
		Command4_Click(Command4, New System.EventArgs())
		Command6_Click(Command6, New System.EventArgs())
		Command8_Click(Command8, New System.EventArgs())
		Command7_Click(Command7, New System.EventArgs())
		Form1.bb.Text = Text5.Text
		Me.Visible = False
		Exit Sub
	End Sub
	
	''' <summary>
	''' Replaces everything from the first "&lt;img" through the end of the first "src=" with
	''' "[img=".
	''' </summary>
	Private Sub Command6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command6.Click
		Dim Format1, Format2 As Object
		Dim InStrLoc1, InStrLoc2 As Object
		Dim EndPos As Object
		Format1 = "<img"
		Format2 = "src="
		'UPGRADE_WARNING: Couldn't resolve default property of object InStr(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		On Error Resume Next
		InStrLoc1 = InStr(1, Text5.Text, "<img")
		'UPGRADE_WARNING: Couldn't resolve default property of object InStr(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		On Error Resume Next
		' Searched from InStrLoc1, so that src= is the image's own.
		InStrLoc2 = InStr(InStrLoc1, Text5.Text, "src=")
		If InStrLoc1 = 0 Or InStrLoc2 = 0 Then Exit Sub
		If InStrLoc1 <> "" And InStrLoc2 <> "" Then
			'UPGRADE_WARNING: Couldn't resolve default property of object EndPos. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			EndPos = InStrLoc2 - InStrLoc1 + Len(Format2)
			'UPGRADE_ISSUE: Control Text5 does not support an Undo method. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="3C47BA34-AA85-476B-BEFB-038334CA5501"'
			Text5.Focus()
			'UPGRADE_WARNING: Couldn't resolve default property of object InStrLoc1. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			Text5.SelectionStart = InStrLoc1 - 1
			Text5.SelectionLength = EndPos
			Text5.SelectedText = "[img="
		End If
	End Sub
	
	''' <summary>
	''' Replaces every "&lt;" with "[". The loop bound is taken once from the starting length, which
	''' stays fixed because each edit swaps one character for one.
	''' </summary>
	Private Sub Command7_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command7.Click
		Dim i As Object
		Dim InStrLoc1 As Object
		For i = 1 To Len(Text5.Text)
			'UPGRADE_WARNING: Couldn't resolve default property of object InStr(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			On Error Resume Next
			' Each pass converts the leftmost remaining "<". The k-th "<" sits at position k or
			' later, so Len passes are enough, and the loop stops early once none is left. Empty
			' text runs no passes.
			InStrLoc1 = InStr(i, Text5.Text, "<")
			If InStrLoc1 = 0 Then Exit Sub
			If InStrLoc1 <> "" Then
				'UPGRADE_ISSUE: Control Text5 does not support an Undo method. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="3C47BA34-AA85-476B-BEFB-038334CA5501"'
				Text5.Focus()
				Text5.SelectionStart = InStrLoc1 - 1
				Text5.SelectionLength = 1
				Text5.SelectedText = "["
				InStrLoc1 = ""
			End If
		Next 
	End Sub
	
	''' <summary>
	''' Same as Command7 for "&gt;" and "]". Every closing bracket is converted, including those
	''' left over from the url and img steps.
	''' </summary>
	Private Sub Command8_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command8.Click
		Dim i As Object
		Dim InStrLoc1 As Object
		For i = 1 To Len(Text5.Text)
			'UPGRADE_WARNING: Couldn't resolve default property of object InStr(). Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
			On Error Resume Next
			InStrLoc1 = InStr(i, Text5.Text, ">")
			If InStrLoc1 = 0 Then Exit Sub
			If InStrLoc1 <> "" Then
				'UPGRADE_ISSUE: Control Text5 does not support an Undo method. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="3C47BA34-AA85-476B-BEFB-038334CA5501"'
				Text5.Focus()
				Text5.SelectionStart = InStrLoc1 - 1
				Text5.SelectionLength = 1
				Text5.SelectedText = "]"
				InStrLoc1 = ""
			End If
		Next 
	End Sub
	
	''' <summary>
	''' Opening the form converts the main window's Text5 right away, in the same order as
	''' Command56, writes the result to bb and then closes. Each tag handler runs once, so only the
	''' first pair of each tag is converted here.
	''' </summary>
	Private Sub frmHtmlToBB_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		Text5.Text = Form1.Text5.Text
		Command1_Click(Command1, New System.EventArgs())
		Command2_Click(Command2, New System.EventArgs())
		Command3_Click(Command3, New System.EventArgs())
		Command4_Click(Command4, New System.EventArgs())
		Command6_Click(Command6, New System.EventArgs())
		Command8_Click(Command8, New System.EventArgs())
		Command7_Click(Command7, New System.EventArgs())
		Form1.bb.Text = Text5.Text
		Me.Close()
	End Sub
End Class
