Partial Class frmIF
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rtxtScript As System.Windows.Forms.RichTextBox
    Friend WithEvents btnInsert As System.Windows.Forms.Button
    Friend WithEvents btnAssignElseValue As System.Windows.Forms.Button
    Friend WithEvents btnAssignThenValue As System.Windows.Forms.Button
    Friend WithEvents btnThen As System.Windows.Forms.Button
    Friend WithEvents btnElse As System.Windows.Forms.Button
    Friend WithEvents txtValue As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ddlLogicalOperator As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ddlControlProperty As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ddlControlType As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtControlName As System.Windows.Forms.TextBox
    Friend WithEvents GrpIF As System.Windows.Forms.GroupBox
    Friend WithEvents btnEndIF As System.Windows.Forms.Button
    Friend WithEvents btnIF As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents ddlValues As System.Windows.Forms.ComboBox

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmIF))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.btnEndIF = New System.Windows.Forms.Button()
        Me.btnIF = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.GrpIF = New System.Windows.Forms.GroupBox()
        Me.ddlValues = New System.Windows.Forms.ComboBox()
        Me.txtValue = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ddlLogicalOperator = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ddlControlProperty = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ddlControlType = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtControlName = New System.Windows.Forms.TextBox()
        Me.btnElse = New System.Windows.Forms.Button()
        Me.btnThen = New System.Windows.Forms.Button()
        Me.btnInsert = New System.Windows.Forms.Button()
        Me.btnAssignElseValue = New System.Windows.Forms.Button()
        Me.btnAssignThenValue = New System.Windows.Forms.Button()
        Me.rtxtScript = New System.Windows.Forms.RichTextBox()
        Me.GroupBox1.SuspendLayout()
        Me.GrpIF.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.GhostWhite
        Me.GroupBox1.Controls.Add(Me.btnEndIF)
        Me.GroupBox1.Controls.Add(Me.btnIF)
        Me.GroupBox1.Controls.Add(Me.btnCancel)
        Me.GroupBox1.Controls.Add(Me.GrpIF)
        Me.GroupBox1.Controls.Add(Me.btnElse)
        Me.GroupBox1.Controls.Add(Me.btnThen)
        Me.GroupBox1.Controls.Add(Me.btnInsert)
        Me.GroupBox1.Controls.Add(Me.btnAssignElseValue)
        Me.GroupBox1.Controls.Add(Me.btnAssignThenValue)
        Me.GroupBox1.Controls.Add(Me.rtxtScript)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(592, 348)
        Me.GroupBox1.TabIndex = 16
        Me.GroupBox1.TabStop = False
        '
        'btnEndIF
        '
        Me.btnEndIF.BackColor = System.Drawing.Color.GhostWhite
        Me.btnEndIF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEndIF.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnEndIF.Location = New System.Drawing.Point(9, 275)
        Me.btnEndIF.Name = "btnEndIF"
        Me.btnEndIF.Size = New System.Drawing.Size(55, 31)
        Me.btnEndIF.TabIndex = 55
        Me.btnEndIF.Text = "End IF"
        '
        'btnIF
        '
        Me.btnIF.BackColor = System.Drawing.Color.GhostWhite
        Me.btnIF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIF.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnIF.Location = New System.Drawing.Point(8, 16)
        Me.btnIF.Name = "btnIF"
        Me.btnIF.Size = New System.Drawing.Size(48, 32)
        Me.btnIF.TabIndex = 54
        Me.btnIF.Text = "IF"
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.Color.GhostWhite
        Me.btnCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.btnCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCancel.Location = New System.Drawing.Point(336, 317)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(112, 23)
        Me.btnCancel.TabIndex = 9
        Me.btnCancel.Text = "Cancel"
        '
        'GrpIF
        '
        Me.GrpIF.BackColor = System.Drawing.Color.GhostWhite
        Me.GrpIF.Controls.Add(Me.ddlValues)
        Me.GrpIF.Controls.Add(Me.txtValue)
        Me.GrpIF.Controls.Add(Me.Label7)
        Me.GrpIF.Controls.Add(Me.ddlLogicalOperator)
        Me.GrpIF.Controls.Add(Me.Label2)
        Me.GrpIF.Controls.Add(Me.Label3)
        Me.GrpIF.Controls.Add(Me.ddlControlProperty)
        Me.GrpIF.Controls.Add(Me.Label6)
        Me.GrpIF.Controls.Add(Me.Label5)
        Me.GrpIF.Controls.Add(Me.ddlControlType)
        Me.GrpIF.Controls.Add(Me.Label4)
        Me.GrpIF.Controls.Add(Me.txtControlName)
        Me.GrpIF.Location = New System.Drawing.Point(67, 10)
        Me.GrpIF.Name = "GrpIF"
        Me.GrpIF.Size = New System.Drawing.Size(511, 52)
        Me.GrpIF.TabIndex = 53
        Me.GrpIF.TabStop = False
        '
        'ddlValues
        '
        Me.ddlValues.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ddlValues.Items.AddRange(New Object() {"True", "False"})
        Me.ddlValues.Location = New System.Drawing.Point(400, 24)
        Me.ddlValues.Name = "ddlValues"
        Me.ddlValues.Size = New System.Drawing.Size(104, 21)
        Me.ddlValues.TabIndex = 59
        '
        'txtValue
        '
        Me.txtValue.Location = New System.Drawing.Point(400, 25)
        Me.txtValue.MaxLength = 15
        Me.txtValue.Multiline = True
        Me.txtValue.Name = "txtValue"
        Me.txtValue.Size = New System.Drawing.Size(104, 21)
        Me.txtValue.TabIndex = 51
        Me.txtValue.Text = ""
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(397, 10)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(40, 16)
        Me.Label7.TabIndex = 57
        Me.Label7.Text = "Value"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ddlLogicalOperator
        '
        Me.ddlLogicalOperator.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ddlLogicalOperator.Location = New System.Drawing.Point(295, 25)
        Me.ddlLogicalOperator.Name = "ddlLogicalOperator"
        Me.ddlLogicalOperator.Size = New System.Drawing.Size(96, 21)
        Me.ddlLogicalOperator.TabIndex = 50
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.GhostWhite
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(295, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(96, 16)
        Me.Label2.TabIndex = 56
        Me.Label2.Text = "Logical Operator"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label3.Location = New System.Drawing.Point(192, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(8, 24)
        Me.Label3.TabIndex = 55
        Me.Label3.Text = "."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ddlControlProperty
        '
        Me.ddlControlProperty.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ddlControlProperty.Location = New System.Drawing.Point(201, 25)
        Me.ddlControlProperty.Name = "ddlControlProperty"
        Me.ddlControlProperty.Size = New System.Drawing.Size(80, 21)
        Me.ddlControlProperty.TabIndex = 49
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(1, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(81, 16)
        Me.Label6.TabIndex = 54
        Me.Label6.Text = "Control Name:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(194, 10)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(93, 16)
        Me.Label5.TabIndex = 53
        Me.Label5.Text = "Control Property:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ddlControlType
        '
        Me.ddlControlType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ddlControlType.Items.AddRange(New Object() {"TextBox", "CheckBox", "RadioButton"})
        Me.ddlControlType.Location = New System.Drawing.Point(114, 25)
        Me.ddlControlType.Name = "ddlControlType"
        Me.ddlControlType.Size = New System.Drawing.Size(80, 21)
        Me.ddlControlType.TabIndex = 48
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(108, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(78, 16)
        Me.Label4.TabIndex = 52
        Me.Label4.Text = "Control Type:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtControlName
        '
        Me.txtControlName.Location = New System.Drawing.Point(7, 25)
        Me.txtControlName.MaxLength = 15
        Me.txtControlName.Multiline = True
        Me.txtControlName.Name = "txtControlName"
        Me.txtControlName.Size = New System.Drawing.Size(105, 21)
        Me.txtControlName.TabIndex = 47
        Me.txtControlName.Text = ""
        '
        'btnElse
        '
        Me.btnElse.BackColor = System.Drawing.Color.GhostWhite
        Me.btnElse.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnElse.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnElse.Location = New System.Drawing.Point(8, 180)
        Me.btnElse.Name = "btnElse"
        Me.btnElse.Size = New System.Drawing.Size(48, 33)
        Me.btnElse.TabIndex = 52
        Me.btnElse.Text = "Else"
        '
        'btnThen
        '
        Me.btnThen.BackColor = System.Drawing.Color.GhostWhite
        Me.btnThen.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnThen.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.btnThen.Location = New System.Drawing.Point(8, 89)
        Me.btnThen.Name = "btnThen"
        Me.btnThen.Size = New System.Drawing.Size(48, 31)
        Me.btnThen.TabIndex = 51
        Me.btnThen.Text = "Then"
        '
        'btnInsert
        '
        Me.btnInsert.BackColor = System.Drawing.Color.GhostWhite
        Me.btnInsert.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnInsert.Location = New System.Drawing.Point(464, 316)
        Me.btnInsert.Name = "btnInsert"
        Me.btnInsert.Size = New System.Drawing.Size(112, 23)
        Me.btnInsert.TabIndex = 8
        Me.btnInsert.Text = "Insert"
        '
        'btnAssignElseValue
        '
        Me.btnAssignElseValue.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAssignElseValue.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAssignElseValue.Location = New System.Drawing.Point(32, 234)
        Me.btnAssignElseValue.Name = "btnAssignElseValue"
        Me.btnAssignElseValue.Size = New System.Drawing.Size(128, 20)
        Me.btnAssignElseValue.TabIndex = 6
        Me.btnAssignElseValue.Text = "Statement"
        '
        'btnAssignThenValue
        '
        Me.btnAssignThenValue.BackColor = System.Drawing.Color.GhostWhite
        Me.btnAssignThenValue.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAssignThenValue.Location = New System.Drawing.Point(32, 140)
        Me.btnAssignThenValue.Name = "btnAssignThenValue"
        Me.btnAssignThenValue.Size = New System.Drawing.Size(128, 20)
        Me.btnAssignThenValue.TabIndex = 5
        Me.btnAssignThenValue.Text = "Write Statement"
        '
        'rtxtScript
        '
        Me.rtxtScript.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rtxtScript.ForeColor = System.Drawing.Color.Blue
        Me.rtxtScript.Location = New System.Drawing.Point(176, 90)
        Me.rtxtScript.Name = "rtxtScript"
        Me.rtxtScript.ReadOnly = True
        Me.rtxtScript.Size = New System.Drawing.Size(400, 222)
        Me.rtxtScript.TabIndex = 7
        Me.rtxtScript.Text = ""
        '
        'frmIF
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.MintCream
        Me.ClientSize = New System.Drawing.Size(608, 365)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "frmIF"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "IF Statement"
        Me.GroupBox1.ResumeLayout(False)
        Me.GrpIF.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
