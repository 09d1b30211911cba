Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ddlControlType As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnStartBuildEvent As System.Windows.Forms.Button
    Friend WithEvents ddlControlEvent As System.Windows.Forms.ComboBox
    Friend WithEvents btnReset As System.Windows.Forms.Button
    Friend WithEvents txtControlName As System.Windows.Forms.TextBox
    Friend WithEvents btnAssignValue As System.Windows.Forms.Button
    Friend WithEvents rtxtScript As System.Windows.Forms.RichTextBox
    Friend WithEvents grpSecond As System.Windows.Forms.GroupBox
    Friend WithEvents btnIfStatement As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents grpThird As System.Windows.Forms.GroupBox
    Friend WithEvents btnCopy As System.Windows.Forms.Button
    Friend WithEvents btnGenerate As System.Windows.Forms.Button
    Friend WithEvents rtxtJavaScript As System.Windows.Forms.RichTextBox

    'Required by the Windows Form Designer
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Form1))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.btnReset = New System.Windows.Forms.Button
        Me.btnStartBuildEvent = New System.Windows.Forms.Button
        Me.txtControlName = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.ddlControlEvent = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.ddlControlType = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.grpSecond = New System.Windows.Forms.GroupBox
        Me.rtxtScript = New System.Windows.Forms.RichTextBox
        Me.btnIfStatement = New System.Windows.Forms.Button
        Me.btnAssignValue = New System.Windows.Forms.Button
        Me.grpThird = New System.Windows.Forms.GroupBox
        Me.btnCopy = New System.Windows.Forms.Button
        Me.rtxtJavaScript = New System.Windows.Forms.RichTextBox
        Me.btnGenerate = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.grpSecond.SuspendLayout()
        Me.grpThird.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.GhostWhite
        Me.GroupBox1.Controls.Add(Me.btnReset)
        Me.GroupBox1.Controls.Add(Me.btnStartBuildEvent)
        Me.GroupBox1.Controls.Add(Me.txtControlName)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.ddlControlEvent)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.ddlControlType)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(40, 14)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(604, 82)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "First Step: Determine which Control has this Method and its event"
        '
        'btnReset
        '
        Me.btnReset.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnReset.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnReset.Location = New System.Drawing.Point(458, 46)
        Me.btnReset.Name = "btnReset"
        Me.btnReset.Size = New System.Drawing.Size(112, 22)
        Me.btnReset.TabIndex = 4
        Me.btnReset.Text = "Reset"
        '
        'btnStartBuildEvent
        '
        Me.btnStartBuildEvent.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnStartBuildEvent.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnStartBuildEvent.Location = New System.Drawing.Point(458, 17)
        Me.btnStartBuildEvent.Name = "btnStartBuildEvent"
        Me.btnStartBuildEvent.Size = New System.Drawing.Size(112, 22)
        Me.btnStartBuildEvent.TabIndex = 3
        Me.btnStartBuildEvent.Text = "Start Method"
        '
        'txtControlName
        '
        Me.txtControlName.Location = New System.Drawing.Point(260, 44)
        Me.txtControlName.Name = "txtControlName"
        Me.txtControlName.Size = New System.Drawing.Size(105, 20)
        Me.txtControlName.TabIndex = 2
        Me.txtControlName.Text = ""
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(260, 22)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(81, 21)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Control Name:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ddlControlEvent
        '
        Me.ddlControlEvent.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ddlControlEvent.Location = New System.Drawing.Point(127, 44)
        Me.ddlControlEvent.Name = "ddlControlEvent"
        Me.ddlControlEvent.Size = New System.Drawing.Size(118, 21)
        Me.ddlControlEvent.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(127, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 21)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Control Event:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ddlControlType
        '
        Me.ddlControlType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ddlControlType.Location = New System.Drawing.Point(11, 44)
        Me.ddlControlType.Name = "ddlControlType"
        Me.ddlControlType.Size = New System.Drawing.Size(101, 21)
        Me.ddlControlType.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(11, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 21)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Control Type:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grpSecond
        '
        Me.grpSecond.BackColor = System.Drawing.Color.GhostWhite
        Me.grpSecond.Controls.Add(Me.rtxtScript)
        Me.grpSecond.Controls.Add(Me.btnIfStatement)
        Me.grpSecond.Controls.Add(Me.btnAssignValue)
        Me.grpSecond.Location = New System.Drawing.Point(43, 110)
        Me.grpSecond.Name = "grpSecond"
        Me.grpSecond.Size = New System.Drawing.Size(601, 210)
        Me.grpSecond.TabIndex = 3
        Me.grpSecond.TabStop = False
        Me.grpSecond.Text = "Second Step: Write statements for the selected control "
        '
        'rtxtScript
        '
        Me.rtxtScript.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rtxtScript.Location = New System.Drawing.Point(170, 22)
        Me.rtxtScript.Name = "rtxtScript"
        Me.rtxtScript.ReadOnly = True
        Me.rtxtScript.Size = New System.Drawing.Size(400, 179)
        Me.rtxtScript.TabIndex = 17
        Me.rtxtScript.Text = ""
        '
        'btnIfStatement
        '
        Me.btnIfStatement.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnIfStatement.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIfStatement.Location = New System.Drawing.Point(10, 61)
        Me.btnIfStatement.Name = "btnIfStatement"
        Me.btnIfStatement.Size = New System.Drawing.Size(144, 23)
        Me.btnIfStatement.TabIndex = 6
        Me.btnIfStatement.Text = "IF Statement "
        '
        'btnAssignValue
        '
        Me.btnAssignValue.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnAssignValue.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAssignValue.Location = New System.Drawing.Point(10, 29)
        Me.btnAssignValue.Name = "btnAssignValue"
        Me.btnAssignValue.Size = New System.Drawing.Size(144, 23)
        Me.btnAssignValue.TabIndex = 5
        Me.btnAssignValue.Text = "Simple Statement"
        '
        'grpThird
        '
        Me.grpThird.BackColor = System.Drawing.Color.GhostWhite
        Me.grpThird.Controls.Add(Me.btnCopy)
        Me.grpThird.Controls.Add(Me.rtxtJavaScript)
        Me.grpThird.Controls.Add(Me.btnGenerate)
        Me.grpThird.Location = New System.Drawing.Point(44, 335)
        Me.grpThird.Name = "grpThird"
        Me.grpThird.Size = New System.Drawing.Size(600, 201)
        Me.grpThird.TabIndex = 5
        Me.grpThird.TabStop = False
        Me.grpThird.Text = "Final Step: Generate Java Script Code"
        '
        'btnCopy
        '
        Me.btnCopy.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnCopy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCopy.Location = New System.Drawing.Point(8, 56)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(144, 23)
        Me.btnCopy.TabIndex = 19
        Me.btnCopy.Text = "Copy to the Clipboard"
        '
        'rtxtJavaScript
        '
        Me.rtxtJavaScript.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.rtxtJavaScript.Location = New System.Drawing.Point(170, 16)
        Me.rtxtJavaScript.Name = "rtxtJavaScript"
        Me.rtxtJavaScript.ReadOnly = True
        Me.rtxtJavaScript.Size = New System.Drawing.Size(400, 179)
        Me.rtxtJavaScript.TabIndex = 18
        Me.rtxtJavaScript.Text = ""
        '
        'btnGenerate
        '
        Me.btnGenerate.BackColor = System.Drawing.Color.WhiteSmoke
        Me.btnGenerate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnGenerate.Location = New System.Drawing.Point(8, 21)
        Me.btnGenerate.Name = "btnGenerate"
        Me.btnGenerate.Size = New System.Drawing.Size(144, 23)
        Me.btnGenerate.TabIndex = 7
        Me.btnGenerate.Text = "Generate JScript Code"
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 40.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.GhostWhite
        Me.Label4.Location = New System.Drawing.Point(16, 32)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(16, 40)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "1"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 40.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.GhostWhite
        Me.Label5.Location = New System.Drawing.Point(12, 184)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(24, 46)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "2"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 40.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(178, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.GhostWhite
        Me.Label6.Location = New System.Drawing.Point(12, 408)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(24, 50)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "3"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Form1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.Lavender
        Me.ClientSize = New System.Drawing.Size(664, 549)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.grpThird)
        Me.Controls.Add(Me.grpSecond)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Java Script Code Genarater For VB .Net Developers"
        Me.GroupBox1.ResumeLayout(False)
        Me.grpSecond.ResumeLayout(False)
        Me.grpThird.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
