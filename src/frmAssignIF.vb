''' <summary>
''' Dialog that collects a control name, control type, property and value, then records one property
''' assignment in two forms. Choosing a type fills the property list, and choosing a property fills
''' the value list, so picks must go in that order. Insert checks that all four are set, adds a
''' display line to arrIF under strThenElse and the separate parts to arrIFscript, then closes.
''' </summary>
Public Class frmAssignIF

    Private Sub ddlControlType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ddlControlType.SelectedIndexChanged
        Try
            ' Index 0 offers Enabled/Text and 1 or 2 offers Enabled/Checked; any other index
            ' leaves the property list as it was.
            Select Case ddlControlType.SelectedIndex
                Case 0 'text box
                    ddlControlProperty.Items.Clear()
                    ddlControlProperty.Items.Add("Enabled")
                    ddlControlProperty.Items.Add("Text")
                Case 1, 2 'CheckBox, RadioButton
                    ddlControlProperty.Items.Clear()
                    ddlControlProperty.Items.Add("Enabled")
                    ddlControlProperty.Items.Add("Checked")
            End Select
        Catch ex As Exception
            MsgBox(Err.Description, _
                   MsgBoxStyle.Critical, _
                   "Undefined Error")
        End Try
    End Sub

    Private Sub frmAssignIF_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        _DefaultView()
    End Sub

    Private Sub _DefaultView()
        'it clears the selection of the combo boxes
        ddlControlType.SelectedIndex = -1
        ' Setting the type index to -1 matches no case above, so the property list keeps its old
        ' items.
        ddlControlProperty.SelectedIndex = -1
        ddlValues.SelectedIndex = -1
        txtControlName.Text = ""
    End Sub


    Private Sub ddlControlProperty_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ddlControlProperty.SelectedIndexChanged
        Try
            ' Matching is on the shown text, so these names must equal those added for the control
            ' types.
            Select Case ddlControlProperty.Text
                Case "Text"
                    ddlValues.Items.Clear()
                    ddlValues.Items.Add("True")
                    ddlValues.Items.Add("False")
                    ' The doubled quotes add the two-character item "", an empty-string literal
                    ' for the generated assignment.
                    ddlValues.Items.Add("""""")
                Case "Enabled", "Checked"
                    ddlValues.Items.Clear()
                    ddlValues.Items.Add("True")
                    ddlValues.Items.Add("False")
                Case Else
            End Select
        Catch ex As Exception
            MsgBox(Err.Description, _
                   MsgBoxStyle.Critical, _
                   "Undefined Error")
        End Try
    End Sub

    Private Sub btnInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsert.Click
        Try
            ' Or evaluates every test, and any one missing field blocks the insert.
            If (ddlControlProperty.SelectedIndex = -1) Or _
               (ddlControlType.SelectedIndex = -1) Or _
               (ddlValues.SelectedIndex = -1) Or _
               (txtControlName.Text = "") Then

                MsgBox("Required Fields", MsgBoxStyle.Critical, "Error")
            Else
                ' Name "Text1", property "Enabled" and value "True" give "     Text1.Enabled =
                ' True".
                InsertItemInArray(arrIF, strThenElse, "     " & txtControlName.Text & "." & ddlControlProperty.Text & " = " & ddlValues.Text)
                InsertItemInArray(arrIFscript, txtControlName.Text, "{", ddlControlProperty.Text, ddlValues.Text)
                ' Only an insert closes the dialog; after the warning it stays open to be completed.
                Me.Close()
            End If
        Catch ex As Exception
            MsgBox(Err.Description, _
                   MsgBoxStyle.Critical, _
                   "Undefined Error")
        End Try
    End Sub
End Class
