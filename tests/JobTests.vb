''' <summary>One test for each job of the program, through its own forms and buttons.</summary>
Public Class JobTests
    ''' <summary>
    ''' The first four lines of every generated script block; the function name comes from the
    ''' "txtAge" control and "onchange" event picked by StartMethod. The Generate test puts its body
    ''' after these lines, and the Copy test checks that the clipboard text begins with the first
    ''' one.
    ''' </summary>
    Private Shared ReadOnly Header As String() = {
        "<script lang=""javascript"" type=""text/javascript"" >",
        "function txtAge_onchange()",
        "{",
        "// Add to your Control tag onchange=""txtAge_onchange()"""}

    ''' <summary>Fills frmAssign or frmAssignIF (their controls share names) and clicks Insert.</summary>
    Private Shared Sub Assign(dlg As Form, type As Integer, name As String, prop As String, value As String)
        ' Searches nested containers too and takes the first match, so a misspelt id fails at once
        ' with an index error instead of filling the wrong control.
        Dim find = Function(id As String) dlg.Controls.Find(id, True)(0)
        DirectCast(find("ddlControlType"), ComboBox).SelectedIndex = type
        find("txtControlName").Text = name
        DirectCast(find("ddlControlProperty"), ComboBox).SelectedItem = prop
        DirectCast(find("ddlValues"), ComboBox).SelectedItem = value
        ' Insert comes last because the dialog reads the four fields set above when the button is
        ' clicked.
        DirectCast(find("btnInsert"), Button).PerformClick()
    End Sub

    <Fact>
    Public Sub Start_ListsControlTypesAndTheirEvents()
        ' Each test builds a fresh Form1, so no form state carries over from an earlier test.
        Dim frm = StartForm1()
        Assert.Equal({"TextBox", "CheckBox", "RadioButton"}, frm.ddlControlType.Items.Cast(Of String)())
        Assert.False(frm.grpSecond.Enabled)
        ' Pairs each event with its position, so type index i must offer only that one event; for
        ' example, index 2 (RadioButton) must list just "CheckedChanged".
        For Each pair In {"onchange", "CheckedChanged", "CheckedChanged"}.Select(Function(ev, i) (ev, i))
            frm.ddlControlType.SelectedIndex = pair.i
            Assert.Equal({pair.ev}, frm.ddlControlEvent.Items.Cast(Of String)())
        Next
    End Sub

    <Fact>
    Public Sub StartMethod_RefusesAnEmptyFieldThenOpensTheOutline()
        Dim frm = StartForm1()
        frm.ddlControlType.SelectedIndex = 0
        frm.ddlControlEvent.SelectedIndex = 0
        ' With no control name typed, Start Method is refused and opens a message box, and Modal
        ' returns that box.
        Assert.Equal("Required Fields", Message(Modal(frm.btnStartBuildEvent)))
        Assert.True(frm.txtControlName.Enabled)
        Assert.False(frm.grpSecond.Enabled)

        StartMethod(frm, 0, "txtAge")
        ' The statements of the method go in at index 2, between the header and the two closing
        ' lines, as the later tests read Lines(2).
        Assert.Equal({"Sub   txtAge_onchange", "", "", "End Sub"}, frm.rtxtScript.Lines)
        Assert.False(frm.ddlControlType.Enabled Or frm.ddlControlEvent.Enabled Or frm.txtControlName.Enabled)
        Assert.True(frm.grpSecond.Enabled And frm.grpThird.Enabled)
    End Sub

    <Fact>
    Public Sub Reset_ReturnsToTheFirstStep()
        Dim frm = StartForm1()
        StartMethod(frm, 1, "chkAdult")
        ' Generating enables Copy, so the Reset test can check that Reset turns it off again.
        frm.btnGenerate.PerformClick()
        Assert.True(frm.btnCopy.Enabled)

        frm.btnReset.PerformClick()
        Assert.Equal("", frm.rtxtScript.Text & frm.rtxtJavaScript.Text)
        Assert.False(frm.btnCopy.Enabled Or frm.grpSecond.Enabled Or frm.grpThird.Enabled)
        Assert.True(frm.ddlControlType.Enabled And frm.txtControlName.Enabled)
        ' Reset also clears the type selection back to -1, not just the text.
        Assert.Equal(-1, frm.ddlControlType.SelectedIndex)
    End Sub

    <Fact>
    Public Sub SimpleStatement_AddsTheAssignmentToOutlineAndScript()
        Dim frm = StartForm1()
        StartMethod(frm, 0, "txtAge")
        Assert.IsType(Of frmAssign)(Modal(frm.btnAssignValue, Sub(dlg) Assign(dlg, 1, "chkAdult", "Enabled", "False")))
        ' After this click the outline must still hold the inserted statement at index 2.
        frm.btnStartBuildEvent.PerformClick()
        Assert.Equal("     chkAdult.Enabled = False", frm.rtxtScript.Lines(2))
        ' arrScript is shared state that holds the script body, and its first two entries are
        ' skipped. Each statement adds three lines: a var, a getElementById and the property
        ' assignment. The mapping is inverted here: Enabled False becomes disabled=true.
        Assert.Equal({"    var JchkAdult;", "    JchkAdult=document.getElementById(""chkAdult"");", "    JchkAdult.disabled=true;"},
                     arrScript.Skip(2))

        ' A name alone is refused, and the dialog stays visible; Modal closes it afterwards.
        Modal(frm.btnAssignValue, Sub(dlg)
                                      DirectCast(dlg, frmAssign).txtControlName.Text = "txtName"
                                      Assert.Equal("Required Fields", Message(Modal(DirectCast(dlg, frmAssign).btnInsert)))
                                      Assert.True(dlg.Visible)
                                  End Sub)
        ' The refused insert added nothing: 2 + 3 script lines and 4 + 1 outline lines, as before.
        Assert.Equal(5, arrScript.Length)
        Assert.Equal(5, frm.rtxtScript.Lines.Length)
    End Sub

    <Fact>
    Public Sub IfStatement_AddsTheBlockToOutlineAndScript()
        Dim frm = StartForm1()
        StartMethod(frm, 0, "txtAge")
        Modal(frm.btnIfStatement,
            Sub(f)
                Dim ifForm = DirectCast(f, frmIF)
                ifForm.btnIF.PerformClick()
                ' Then is refused until the comparison is complete; once it is filled in, the next
                ' click opens no window at all.
                Assert.Equal("You must complete the IF comparison statement ", Message(Modal(ifForm.btnThen)))
                ifForm.ddlControlType.SelectedItem = "TextBox"
                ifForm.txtControlName.Text = "txtAge"
                ifForm.ddlControlProperty.SelectedItem = "Text"
                ifForm.ddlLogicalOperator.SelectedItem = "<>"
                ifForm.txtValue.Text = "18"
                Assert.Null(Modal(ifForm.btnThen))
                Assert.Equal("you must assign at least one statement before End If", Message(Modal(ifForm.btnEndIF)))
                Modal(ifForm.btnAssignThenValue, Sub(a)
                                                     Assert.Equal("Required Fields", Message(Modal(DirectCast(a, frmAssignIF).btnInsert)))
                                                     Assign(a, 1, "chkAdult", "Checked", "True")
                                                 End Sub)
                ifForm.btnElse.PerformClick()
                ' End If is refused a second time because the Else branch is still empty, even
                ' though Then already holds a statement.
                Assert.Equal("you must assign at least one statement before End If", Message(Modal(ifForm.btnEndIF)))
                Modal(ifForm.btnAssignElseValue, Sub(a) Assign(a, 2, "rdoMinor", "Enabled", "False"))
                ifForm.btnEndIF.PerformClick()
                ifForm.btnInsert.PerformClick()
            End Sub)

        ' In the outline, IF lines are indented 5 spaces and branch statements 10; the value 18 is
        ' quoted here but unquoted in the script.
        Assert.Equal({"Sub   txtAge_onchange", "",
                      "     IF   txtAge.Text   <>   ""18""        Then",
                      "          chkAdult.Checked = True",
                      "     Else",
                      "          rdoMinor.Enabled = False",
                      "     End IF", "", "End Sub"}, frm.rtxtScript.Lines)
        Assert.Equal({"     var JtxtAge;", "     JtxtAge=document.getElementById(""txtAge"");", "     if(JtxtAge.value!=""18"")", "     {",
                      "         var JchkAdult;", "         JchkAdult=document.getElementById(""chkAdult"");", "         JchkAdult.checked=true;",
                      "     }", "     else", "     {",
                      "         var JrdoMinor;", "         JrdoMinor=document.getElementById(""rdoMinor"");", "         JrdoMinor.disabled=true;",
                      "     }"}, arrScript.Skip(2))
    End Sub

    <Fact>
    Public Sub Generate_WritesTheWholeScriptBlock()
        Dim frm = StartForm1()
        StartMethod(frm, 0, "txtAge")
        ' The VB literal """""" is a two-character empty-quotes value, which gives
        ' JtxtName.value="";.
        Modal(frm.btnAssignValue, Sub(dlg) Assign(dlg, 0, "txtName", "Text", """"""))
        Modal(frm.btnAssignValue, Sub(dlg) Assign(dlg, 1, "chkAdult", "Checked", "True"))
        frm.btnGenerate.PerformClick()
        ' The whole block is Header, a blank line, the body at 4-space indent, a blank line, the
        ' closing brace and the end tag.
        Assert.Equal(Header.Concat({"",
                     "    var JtxtName;", "    JtxtName=document.getElementById(""txtName"");", "    JtxtName.value="""";",
                     "    var JchkAdult;", "    JchkAdult=document.getElementById(""chkAdult"");", "    JchkAdult.checked=true;",
                     "", "}", "</script>"}), frm.rtxtJavaScript.Lines)
    End Sub

    <Fact>
    Public Sub Copy_PutsTheScriptOnTheClipboard()
        Dim frm = StartForm1()
        StartMethod(frm, 0, "txtAge")
        frm.btnGenerate.PerformClick()
        ' Clearing first keeps a leftover clipboard from passing the check.
        Clipboard.Clear()
        frm.btnCopy.PerformClick()
        Assert.Equal(frm.rtxtJavaScript.Text, Clipboard.GetText())
        Assert.StartsWith(Header(0), Clipboard.GetText())
    End Sub
End Class
