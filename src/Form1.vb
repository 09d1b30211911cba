' Builds two code skeletons for a named form control: a Visual Basic event handler held row by row
' in arrCode and shown in rtxtScript, and a JavaScript function held in arrScript and shown in
' rtxtJavaScript. On load the form is reset and the control-type list is filled, and picking a
' type fills the event list. Start writes the header rows of both arrays and unlocks the second
' and third groups. The frmAssign and frmIF dialogs run modally, and ShowTheScript re-renders
' arrCode after each one. Generate renders arrScript and closes it, and Copy sends the result to
' the clipboard. Start must run before either rendering step, because both read the arrays it
' fills.
Imports System.Text

Public Class Form1

#Region "    Public Methods    "
    ''' <summary>
    ''' Windows Forms and the clipboard need a single-threaded apartment, and the form shown is the
    ''' My.Forms default instance.
    ''' </summary>
    <STAThread()> _
    Public Shared Sub Main()
        Application.Run(My.Forms.Form1)
    End Sub
#End Region

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

#End Region

#Region "    Event Controls     "
    Private Sub btnStartBuildEvent_Click(ByVal sender As System.Object, _
                                         ByVal e As System.EventArgs) Handles btnStartBuildEvent.Click
        Try
            Dim strEventAttribute As String = Nothing

            ' All three inputs are needed, because the control name and the event text together
            ' make the header of both snippets.
            If ddlControlEvent.SelectedIndex = -1 Or _
               ddlControlType.SelectedIndex = -1 Or _
               txtControlName.Text = "" Then
                MsgBox("Required Fields", MsgBoxStyle.Exclamation, "Mandatory Fields")
            Else
                ' The first-step inputs and this button are locked so the header built below
                ' stays matched to every row added later, until Reset unlocks them.
                ddlControlType.Enabled = False : ddlControlEvent.Enabled = False
                txtControlName.Enabled = False : btnStartBuildEvent.Enabled = False

                grpSecond.Enabled = True
                grpThird.Enabled = True

                ' This leaves exactly two elements whatever arrCode held before, and both are
                ' overwritten at once; a Nothing array, as left by Erase, is simply created.
                ReDim Preserve arrCode(1)
                ' For example, the name txtAge with the event onchange gives the row "Sub
                ' txtAge_onchange".
                arrCode(0) = "Sub   " & txtControlName.Text & "_" & ddlControlEvent.Text
                arrCode(1) = ""

                ReDim Preserve arrScript(1)
                ' CheckedChanged maps to the onclick attribute and onchange maps to itself; any
                ' other event text leaves strEventAttribute as Nothing, which concatenates as empty.
                If ddlControlEvent.Text = "CheckedChanged" Then
                    strEventAttribute = "onclick"
                ElseIf ddlControlEvent.Text = "onchange" Then
                    strEventAttribute = "onchange"
                End If

                ' The opening brace is part of this element; Generate adds the closing brace and
                ' the script end tag.
                arrScript(0) = "<script lang=" & Chr(34) & "javascript" & Chr(34) & " type=" & Chr(34) & "text/javascript" & Chr(34) & " >" & System.Environment.NewLine & _
                               "function " & txtControlName.Text & "_" & strEventAttribute & "()" & System.Environment.NewLine & _
                               "{" & System.Environment.NewLine & _
                               "// Add to your Control tag " & strEventAttribute & "=" & Chr(34) & txtControlName.Text & "_" & strEventAttribute & "()" & Chr(34)
                arrScript(1) = ""

                ShowTheScript()
            End If

        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, "Undefined Error")
        End Try
    End Sub

    Private Sub btnReset_Click(ByVal sender As System.Object, _
                               ByVal e As System.EventArgs) Handles btnReset.Click
        Try
            _DefaultView()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, "Undefined Error")
        End Try
    End Sub

    Private Sub _DefaultView()
        rtxtJavaScript.Text = "" : rtxtScript.Text = "" : btnCopy.Enabled = False
        ddlControlType.Enabled = True : ddlControlType.SelectedIndex = -1
        ddlControlEvent.Enabled = True : ddlControlEvent.SelectedIndex = -1
        txtControlName.Enabled = True : txtControlName.Text = ""
        btnStartBuildEvent.Enabled = True

        grpSecond.Enabled = False
        grpThird.Enabled = False

        ' Erase sets arrCode to Nothing, and the ReDim Preserve in Start builds it again.
        Erase arrCode
    End Sub

    Private Sub ddlControlType_SelectedIndexChanged(ByVal sender As System.Object, _
                                                    ByVal e As System.EventArgs) Handles ddlControlType.SelectedIndexChanged
        Try
            ' These indexes follow the order that _fillControlTypeDDL adds items, so the two lists
            ' must change together; index -1 after a reset matches no case and leaves the event
            ' list as it was.
            Select Case (ddlControlType.SelectedIndex())
                Case 0 'textbox
                    ddlControlEvent.Items.Clear()
                    ddlControlEvent.Items.Add("onchange")
                Case 1 'checkbox
                    ddlControlEvent.Items.Clear()
                    ddlControlEvent.Items.Add("CheckedChanged")
                Case 2 'radiobutton
                    ddlControlEvent.Items.Clear()
                    ddlControlEvent.Items.Add("CheckedChanged")
            End Select
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, "Undefined Error")
        End Try

    End Sub

    Private Sub btnAssignValue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAssignValue.Click
        Dim frm As New frmAssign
        ' ShowDialog blocks, so the re-render below runs only after the dialog has closed.
        frm.ShowDialog()
        frm.Dispose()
        ShowTheScript()
    End Sub

    Sub ShowTheScript()
        Try
            Dim strSTemp As New StringBuilder
            Dim intRow As Integer = 0

            rtxtScript.ForeColor = Color.Blue
            For intRow = 0 To arrCode.Length - 1
                'kelimenin ortaya cikmas: " Then" =  " Then" 
                If intRow < arrCode.Length - 1 AndAlso arrCode(intRow + 1) = "     Then" Then
                    strSTemp.Append(arrCode(intRow))
                Else
                    strSTemp.Append(arrCode(intRow))
                    strSTemp.Append(System.Environment.NewLine)
                End If
            Next
            ' After Start alone with chkA and CheckedChanged, the output is "Sub
            ' chkA_CheckedChanged", an empty row, a blank line and then "End Sub".
            strSTemp.Append(System.Environment.NewLine)
            strSTemp.Append("End Sub")
            rtxtScript.Text = strSTemp.ToString
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, "Undefined Error")
        End Try
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            _DefaultView()
            _fillControlTypeDDL()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, "Undefined Error")
        End Try
    End Sub

    Private Sub btnIfStatement_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIfStatement.Click
        Try
            Dim frmValid As New frmIF
            frmValid.ShowDialog()
            frmValid.Dispose()
            ShowTheScript()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, "Undefined Error")
        End Try
    End Sub

    Private Sub _fillControlTypeDDL()
        ddlControlType.Items.Add("TextBox")
        ddlControlType.Items.Add("CheckBox")
        ddlControlType.Items.Add("RadioButton")
    End Sub

    Private Sub btnGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerate.Click
        Try
            Dim strSTemp As New StringBuilder
            Dim intRow As Integer = 0

            rtxtJavaScript.ForeColor = Color.Blue
            For intRow = 0 To arrScript.Length - 1

                ' Only rows that are exactly a lone brace match, not the header with its brace
                ' inside. The indented value is written back into arrScript, so it no longer
                ' matches, and pressing Generate again does not indent it twice.
                If arrScript(intRow) = "}" Or arrScript(intRow) = "{" Then
                    arrScript(intRow) = "     " & arrScript(intRow)
                End If
                strSTemp.Append(arrScript(intRow))
                strSTemp.Append(System.Environment.NewLine)
            Next

            strSTemp.Append(System.Environment.NewLine)
            strSTemp.Append("}")
            strSTemp.Append(System.Environment.NewLine)
            strSTemp.Append("</script>")

            rtxtJavaScript.Text = strSTemp.ToString
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, "Undefined Error")
        End Try
    End Sub

    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click
        ' Passing True keeps the text on the clipboard after the application exits.
        Clipboard.SetDataObject(rtxtJavaScript.Text, True)
    End Sub

    Private Sub rtxtJavaScript_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rtxtJavaScript.TextChanged
        ' This handler only ever enables Copy; _DefaultView disables it when the text is
        ' cleared.
        If rtxtJavaScript.Text <> "" Then
            btnCopy.Enabled = True
        End If

    End Sub

#End Region

End Class
