' Builds an IF/Then/Else/End IF block step by step from a condition chosen on the form, keeping
' two parallel string arrays: arrIF holds the readable lines shown in rtxtScript and arrIFscript
' holds the matching brace-style script lines. The buttons enable one another in a fixed order: IF
' resets, Then records the condition, the assign buttons open frmAssignIF for a branch, Else adds
' the else markers, End IF closes the block, and Insert merges both arrays into arrCode and
' arrScript before closing. The arrays and the branch flags strThenElse and strThenElseScript are
' not declared in this class, so they are state shared with other code. ViewScript redraws the
' text from arrIF after each change.
Imports System.Text
Public Class frmIF
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

#End Region

#Region " frmIF "

    ''' <summary>
    ''' Starts from the reset state, so only the IF button leads anywhere; an error shows a message
    ''' box and the form still opens.
    ''' </summary>
    Private Sub frmIF_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Call _DefaultView()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, "Undefined Error")
        End Try
    End Sub

    ''' <summary>
    ''' Refills the property and operator lists for the chosen control type; any other type leaves
    ''' both lists as they were.
    ''' </summary>
    Private Sub ddlControlType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ddlControlType.SelectedIndexChanged
        Try
            Select Case ddlControlType.Text
                Case "TextBox"
                    ddlControlProperty.Items.Clear()
                    ddlControlProperty.Items.Add("Enabled")
                    ddlControlProperty.Items.Add("Text")
                    ddlLogicalOperator.Items.Clear()
                    ddlLogicalOperator.Items.Add("=")
                    ddlLogicalOperator.Items.Add("<>")
                    ddlLogicalOperator.SelectedIndex = 0

                ' These six operators last only until a property is picked, because the property
                ' handler then cuts the list back to "=".
                Case "CheckBox", "RadioButton"
                    ddlControlProperty.Items.Clear()
                    ddlControlProperty.Items.Add("Enabled")
                    ddlControlProperty.Items.Add("Checked")
                    ddlLogicalOperator.Items.Clear()
                    ddlLogicalOperator.Items.Add("=")
                    ddlLogicalOperator.Items.Add("<>")
                    ddlLogicalOperator.Items.Add(">")
                    ddlLogicalOperator.Items.Add("<")
                    ddlLogicalOperator.Items.Add(">=")
                    ddlLogicalOperator.Items.Add("<=")
                    ddlLogicalOperator.SelectedIndex = 0

            End Select
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, "Undefined Error")
        End Try
    End Sub

    ''' <summary>
    ''' Text gets a free-text value box and "=" or "&lt;&gt;"; every other property (Enabled,
    ''' Checked) gets the value dropdown and only "=", so exactly one value input is visible.
    ''' </summary>
    Private Sub ddlControlProperty_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ddlControlProperty.SelectedIndexChanged
        Try
            Select Case ddlControlProperty.SelectedItem
                Case "Text"
                    ddlValues.Visible = False
                    txtValue.Visible = True
                    ddlLogicalOperator.Items.Clear()
                    ddlLogicalOperator.Items.Add("=")
                    ddlLogicalOperator.Items.Add("<>")
                    ddlLogicalOperator.SelectedIndex = 0
                Case Else
                    ddlValues.Visible = True
                    txtValue.Visible = False
                    ddlLogicalOperator.Items.Clear()
                    ddlLogicalOperator.Items.Add("=")
                    ddlLogicalOperator.SelectedIndex = 0

            End Select
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, "Undefined Error")
        End Try
    End Sub

    ''' <summary>
    ''' Clears both arrays and the script text and disables every step except IF; errors are
    ''' rethrown so the calling handler shows the message.
    ''' </summary>
    Private Sub _DefaultView()
        Try
            arrIF = Nothing
            arrIFscript = Nothing
            Me.rtxtScript.Text = ""
            Me.btnThen.Enabled = False
            Me.btnElse.Enabled = False
            Me.btnEndIF.Enabled = False
            GrpIF.Enabled = False
            Me.btnAssignThenValue.Enabled = False
            Me.btnAssignElseValue.Enabled = False
            Me.btnInsert.Enabled = False
            ' Keeps ddlValues visible exactly when txtValue is hidden, so btnThen always has one
            ' value source to read.
            If txtValue.Visible = False Then
                ddlValues.Visible = True
            Else
                ddlValues.Visible = False
            End If
            arrIF = Nothing
            arrIFscript = Nothing
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Renders arrIF as the preview, with the first two elements joined on one line. Example: {"IF
    ''' a.Text   =   "x"   ", "Then", "Else", "End IF"} gives "IF … Then", then "Else " and "End IF
    ''' " each on its own line.
    ''' </summary>
    Public Sub ViewScript()
        Try
            Dim ScriptBuilder As New StringBuilder
            Dim i As Integer = 0
            rtxtScript.ForeColor = Color.Blue
            ScriptBuilder.Append(arrIF(0))
            ScriptBuilder.Append(arrIF(1))
            ScriptBuilder.Append(System.Environment.NewLine)
            ' Each later element, whatever the assign dialog or Else/End IF added, goes on its own
            ' line with a trailing space.
            For i = 2 To arrIF.Length - 1
                ScriptBuilder.Append(arrIF(i) + " ")
                ScriptBuilder.Append(System.Environment.NewLine)
            Next
            rtxtScript.Text = ScriptBuilder.ToString
        Catch ex As Exception
            Throw ex
        End Try
    End Sub
    ''' <summary>
    ''' Resets first so an unfinished block is thrown away, then shows a bare "IF" until Then fills
    ''' in the condition.
    ''' </summary>
    Private Sub btnIF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIF.Click
        Try
            Call _DefaultView()
            Me.GrpIF.Enabled = True
            Me.btnThen.Enabled = True
            Me.btnElse.Enabled = False
            Me.btnEndIF.Enabled = False
            Me.rtxtScript.Text = "IF"
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, "Undefined Error")
        End Try
    End Sub

    Private Sub btnThen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnThen.Click
        Try
            ' And binds tighter than Or, so the value test reads (text box shown and not empty) or
            ' (dropdown shown and an item picked).
            If Me.txtControlName.Text <> "" AndAlso ddlControlProperty.SelectedIndex <> -1 AndAlso ddlControlType.SelectedIndex <> -1 AndAlso (txtValue.Visible And txtValue.Text <> "" Or ddlValues.Visible And ddlValues.SelectedIndex <> -1) Then
                ' Text values are quoted and dropdown values are used as-is, e.g.
                ' txtName/Text/"="/abc gives "IF   txtName.Text   =   "abc"   ".
                Dim strValue As String = IIf(txtValue.Visible = False, ddlValues.Text, """" & txtValue.Text & """")
                Me.btnAssignThenValue.Enabled = True
                ' arrIF is Nothing after the reset, so this creates exactly two elements: the
                ' condition and "Then".
                ReDim Preserve arrIF(1)
                arrIF(0) = "IF   " & _
                    Me.txtControlName.Text & "." & _
                    Me.ddlControlProperty.Text & "   " & _
                    Me.ddlLogicalOperator.Text & "   " & strValue & "   "
                arrIF(1) = "Then"

                ' Passes the same condition pieces plus arrIFscript so the script-side lines are
                ' built alongside the display lines.
                Call _GenerateJavaStatementScript(txtControlName.Text, _
                      ddlControlProperty.Text, strValue, arrIFscript, ddlLogicalOperator.Text)
                Call ViewScript()
                Me.btnThen.Enabled = False
                Me.btnElse.Enabled = True
                Me.btnEndIF.Enabled = True
            Else
                MsgBox("You must complete the IF comparison statement ")
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, "Undefined Error")
        End Try

    End Sub

    ''' <summary>
    ''' Sets the branch flags to "Then" before the modal dialog opens, then redraws from arrIF once
    ''' it closes.
    ''' </summary>
    Private Sub btnAssignThenValue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAssignThenValue.Click
        Try
            Dim frmBuildIFStatement As New frmAssignIF
            strThenElse = "Then"
            strThenElseScript = "Then"
            frmBuildIFStatement.ShowDialog()
            Call ViewScript()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, "Undefined Error")
        End Try
    End Sub

    Private Sub btnElse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnElse.Click
        Try
            ' ReDim to upper bound Length grows arrIF by one element for "Else".
            ReDim Preserve arrIF(arrIF.Length)
            ' Upper bound Length+2 grows arrIFscript by three, e.g. length 4 becomes 7 with "}",
            ' "else", "{" at indexes 4, 5 and 6.
            ReDim Preserve arrIFscript(arrIFscript.Length + 2)
            arrIF(arrIF.Length - 1) = "Else"
            arrIFscript(arrIFscript.Length - 3) = "}"
            arrIFscript(arrIFscript.Length - 2) = "else"
            arrIFscript(arrIFscript.Length - 1) = "{"
            Me.btnAssignElseValue.Enabled = True
            Call ViewScript()
            Me.btnElse.Enabled = False
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, "Undefined Error")
        End Try
    End Sub

    ''' <summary>
    ''' Same as the Then assignment but flags the Else branch.
    ''' </summary>
    Private Sub btnAssignElseValue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAssignElseValue.Click
        Try
            Dim frmBuildIFStatement As New frmAssignIF
            strThenElse = "Else"
            strThenElseScript = "Else"
            frmBuildIFStatement.ShowDialog()
            Call ViewScript()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, "Undefined Error")
        End Try
    End Sub

    ''' <summary>
    ''' Appends "End IF" and "}" as one new element each, then allows only Insert.
    ''' </summary>
    Private Sub btnEndIF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEndIF.Click
        Try
            ' After Then, arrIF has two elements, so a length above 2 means something was added
            ' past "Then".
            If arrIF.Length > 2 Then
                ' A last element of "Else" means the Else branch is still empty, so the block is
                ' refused.
                If arrIF(arrIF.Length - 1) <> "Else" Then
                    If arrIF.Length <> 0 Then
                        ReDim Preserve arrIF(arrIF.Length)
                        ReDim Preserve arrIFscript(arrIFscript.Length)
                    End If
                    arrIF(arrIF.Length - 1) = "End IF"
                    arrIFscript(arrIFscript.Length - 1) = "}"
                    Call ViewScript()
                    Me.btnInsert.Enabled = True
                    Me.btnElse.Enabled = False
                    Me.btnEndIF.Enabled = False
                Else
                    MsgBox("you must assign at least one statement before End If")
                End If
            Else
                MsgBox("you must assign at least one statement before End If")
            End If
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, "Undefined Error")
        End Try
    End Sub

    ''' <summary>
    ''' Appends the finished display lines to arrCode and the script lines to arrScript, then closes
    ''' the dialog.
    ''' </summary>
    Private Sub btnInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsert.Click
        Try
            Call MergeTwoArrays(arrCode, arrIF)
            Call MergeTwoArrays(arrScript, arrIFscript)
            Me.Close()
        Catch ex As Exception
            MsgBox(Err.Description, MsgBoxStyle.Critical, "Undefined Error")
        End Try
    End Sub

#End Region
End Class
