''' <summary>
''' Replaces each occurrence of findstring with replacestring and returns the result; searchstring
''' is ByRef, so the caller's string is rewritten too.
''' </summary>
Module Module1
    Public Function ReplaceAll(ByRef searchstring As String, ByRef findstring As String, ByRef replacestring As String) As String
        Dim findhere As Integer
        findhere = 1
        Do
            findhere = InStr(findhere, searchstring, findstring)
            ' When the text holds no match, findhere is 0 and Left gets length -1 and fails; this
            ' skips that assignment and leaves the text unchanged.
            On Error Resume Next
            searchstring = Strings.Left(searchstring, findhere - 1) & replacestring & Strings.Right(searchstring, (Len(searchstring) - findhere - Len(findstring) + 1))
        Loop Until InStr(searchstring, findstring) = 0
        ReplaceAll = searchstring
    End Function
End Module
