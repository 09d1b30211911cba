''' <summary>The rules in ModScript that the jobs rest on, past the paths the job tests take.</summary>
Public Class ModScriptTests
    ''' <summary>
    ''' In the first case Enabled "false" becomes disabled and &lt;&gt; becomes !=. In the second
    ''' case the "&lt;" operator still comes out as ==.
    ''' </summary>
    <Theory>
    <InlineData("Enabled", "false", "<>", "JtxtA.disabled!=true")>
    <InlineData("Checked", "True", "<", "JtxtA.checked==true")>
    Public Sub Condition_MapsPropertyAndOperatorAndOpensTheBlock(prop As String, value As String, op As String, expected As String)
        ' Starting from Nothing, one call produces the four lines of the block.
        Dim lines As String() = Nothing
        _GenerateJavaStatementScript("txtA", prop, value, lines, op)
        Assert.Equal({"var JtxtA;", "JtxtA=document.getElementById(""txtA"");", "if(" & expected & ")", "{"}, lines)
        ' A second call appends four more lines, so the if sits at index 6; "=" becomes == and the
        ' value 1 stays unquoted.
        _GenerateJavaStatementScript("txtB", "Text", "1", lines, "=")
        Assert.Equal(8, lines.Length)
        Assert.Equal("if(JtxtB.value==1)", lines(6))
    End Sub

    <Fact>
    Public Sub InsertAfter_PutsTheLineRightAfterItsAnchor()
        Dim lines = {"IF", "Then", "     a", "Then"}
        ' Inserts after every occurrence of the anchor: both "Then" lines get "     b", so the
        ' array grows from 4 to 6.
        InsertItemInArray(lines, "Then", "     b")
        Assert.Equal({"IF", "Then", "     b", "     a", "Then", "     b"}, lines)
    End Sub

    <Fact>
    Public Sub Statement_PassesAnotherPropertyThrough()
        ' arrScript is reset because the four-argument overload writes into that shared array,
        ' with two lines ahead of the assignment.
        arrScript = {}
        _GenerateJavaStatementScript("txtA", "Visible", "false", "Visible")
        Assert.Equal("    JtxtA.Visible=false;", arrScript(2))
    End Sub

    <Fact>
    Public Sub InsertStatement_NeedsTheBlockOfTheBranchInForce()
        Dim block = {"var JtxtB;", "JtxtB=document.getElementById(""txtB"");", "if(JtxtB.value==1)", "{"}
        For Each branch In {"Else", Nothing}
            strThenElseScript = branch
            ' A copy per pass, so both values of strThenElseScript start from the same block and
            ' must leave it unchanged.
            Dim lines = block.ToArray()
            InsertItemInArray(lines, "txtA", "{", "Text", "1")
            Assert.Equal(block, lines)
        Next
    End Sub

    <Fact>
    Public Sub Merge_StartsAnEmptyListIndented()
        Dim main As String() = Nothing
        ' A Nothing target becomes a new list with each line indented 5 spaces.
        MergeTwoArrays(main, {"a", "b"})
        Assert.Equal({"     a", "     b"}, main)
    End Sub
End Class
