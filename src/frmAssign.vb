' Builds one assignment line from a control name, property and value chosen on this form. Picking
' a control type refills the property list, and picking a property refills the value list. The
' Insert button accepts the choices only when all four fields are filled. It then appends a line
' of the form "name.property = value" to arrCode, passes the same choices to
' _GenerateJavaStatementScript and closes the form.
Imports JavaScriptGenerator.ModScript


Public Class frmAssign
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private Sub ddlControlType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ddlControlType.SelectedIndexChanged
        Try
            ' Index 0 offers Enabled and Text, while indexes 1 and 2 offer Enabled and Checked;
            ' any other index leaves the property list unchanged.
            Select Case ddlControlType.SelectedIndex
                Case 0 'Textbox
                    ddlControlProperty.Items.Clear()
                    ddlControlProperty.Items.Add("Enabled")
                    ddlControlProperty.Items.Add("Text")
                Case 1, 2 'Checkbox, RadioButton
                    ddlControlProperty.Items.Clear()
                    ddlControlProperty.Items.Add("Enabled")
                    ddlControlProperty.Items.Add("Checked")
            End Select
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, "Undefined Error")
        End Try
    End Sub

    Private Sub frmAssign_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        _DefaultView()
    End Sub

    Private Sub _DefaultView()
        ' An index of -1 leaves nothing selected, so Insert refuses to proceed until the user
        ' picks a type, a property and a value.
        ddlControlType.SelectedIndex = -1
        ddlControlProperty.SelectedIndex = -1
        ddlValues.SelectedIndex = -1
        txtControlName.Text = ""
    End Sub

    Private Sub ddlControlProperty_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ddlControlProperty.SelectedIndexChanged
        Try
            Select Case ddlControlProperty.Text
                Case "Text"
                    ddlValues.Items.Clear()
                    ddlValues.Items.Add("True")
                    ddlValues.Items.Add("False")
                    ' The doubled quotes put the two-character item "" in the list, an
                    ' empty-string value.
                    ddlValues.Items.Add("""""")
                Case "Enabled", "Checked"
                    ddlValues.Items.Clear()
                    ddlValues.Items.Add("True")
                    ddlValues.Items.Add("False")
            End Select
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, "Undefined Error")
        End Try
    End Sub

    Private Sub btnInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsert.Click
        Try
            If ddlControlProperty.SelectedIndex = -1 Or ddlControlType.SelectedIndex = -1 _
            Or ddlValues.SelectedIndex = -1 Or txtControlName.Text = "" Then
                MsgBox("Required Fields", MsgBoxStyle.Critical, "Error")
            Else
                ' Resizing to the current Length adds exactly one slot, so a three-element array
                ' becomes four and index 3 receives the new line.
                ReDim Preserve arrCode(arrCode.Length)
                arrCode(arrCode.Length - 1) = "     " & txtControlName.Text & "." & ddlControlProperty.Text & " = " & ddlValues.Text
                ' The property text is passed as both the second and the fourth argument.
                _GenerateJavaStatementScript(txtControlName.Text, ddlControlProperty.Text, ddlValues.Text, ddlControlProperty.Text)
                Me.Close()
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, "Undefined Error")
        End Try
    End Sub
End Class
