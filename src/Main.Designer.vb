<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Main
	Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		Try
			If disposing AndAlso components IsNot Nothing Then
				components.Dispose()
			End If
		Finally
			MyBase.Dispose(disposing)
		End Try
	End Sub

	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.  
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
		Me.uceTest = New Infragistics.Win.UltraWinEditors.UltraComboEditor()
		Me.btnClose = New System.Windows.Forms.Button()
		CType(Me.uceTest, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'uceTest
		'
		Me.uceTest.AutoCompleteMode = Infragistics.Win.AutoCompleteMode.None
		Me.uceTest.Location = New System.Drawing.Point(12, 12)
		Me.uceTest.Name = "uceTest"
		Me.uceTest.Size = New System.Drawing.Size(549, 21)
		Me.uceTest.TabIndex = 0
		'
		'btnClose
		'
		Me.btnClose.Location = New System.Drawing.Point(431, 78)
		Me.btnClose.Name = "btnClose"
		Me.btnClose.Size = New System.Drawing.Size(130, 40)
		Me.btnClose.TabIndex = 1
		Me.btnClose.Text = "&Close"
		Me.btnClose.UseVisualStyleBackColor = True
		'
		'Main
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.ClientSize = New System.Drawing.Size(573, 130)
		Me.Controls.Add(Me.btnClose)
		Me.Controls.Add(Me.uceTest)
		Me.Name = "Main"
		Me.Text = "Form1"
		CType(Me.uceTest, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
	Private WithEvents btnClose As System.Windows.Forms.Button
	Private WithEvents uceTest As Infragistics.Win.UltraWinEditors.UltraComboEditor
End Class
