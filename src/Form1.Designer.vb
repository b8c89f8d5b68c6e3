Partial Class Form1

	'Form overrides dispose to clean up the component list.
	Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing Then
			If Not (components Is Nothing) Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(disposing)
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
	Friend WithEvents cmd_input As System.Windows.Forms.Button
	Friend WithEvents cmd_Exit As System.Windows.Forms.Button
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.TextBox1 = New System.Windows.Forms.TextBox()
		Me.cmd_input = New System.Windows.Forms.Button()
		Me.cmd_Exit = New System.Windows.Forms.Button()
		Me.SuspendLayout()
		'
		'TextBox1
		'
		Me.TextBox1.AutoSize = False
		Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TextBox1.Location = New System.Drawing.Point(56, 32)
		Me.TextBox1.Multiline = True
		Me.TextBox1.Name = "TextBox1"
		Me.TextBox1.Size = New System.Drawing.Size(288, 240)
		Me.TextBox1.TabIndex = 0
		Me.TextBox1.Text = ""
		'
		'cmd_input
		'
		Me.cmd_input.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmd_input.Location = New System.Drawing.Point(80, 312)
		Me.cmd_input.Name = "cmd_input"
		Me.cmd_input.Size = New System.Drawing.Size(88, 40)
		Me.cmd_input.TabIndex = 1
		Me.cmd_input.Text = "Input To File"
		'
		'cmd_Exit
		'
		Me.cmd_Exit.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cmd_Exit.Location = New System.Drawing.Point(232, 312)
		Me.cmd_Exit.Name = "cmd_Exit"
		Me.cmd_Exit.Size = New System.Drawing.Size(88, 40)
		Me.cmd_Exit.TabIndex = 2
		Me.cmd_Exit.Text = "Exit"
		'
		'Form1
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.ClientSize = New System.Drawing.Size(392, 374)
		Me.Controls.Add(Me.cmd_Exit)
		Me.Controls.Add(Me.cmd_input)
		Me.Controls.Add(Me.TextBox1)
		Me.Name = "Form1"
		Me.Text = "Form1"
		Me.ResumeLayout(False)

	End Sub

End Class
