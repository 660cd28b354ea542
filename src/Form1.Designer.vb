Namespace TortaNo
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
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
		Me.components = New System.ComponentModel.Container()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
		Me.ButtonClearRKFolder = New System.Windows.Forms.Button()
		Me.ButtonRunSetup = New System.Windows.Forms.Button()
		Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
		Me.LabelTimer = New System.Windows.Forms.Label()
		Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
		Me.ButtonOpenRKFolder = New System.Windows.Forms.Button()
		Me.SuspendLayout()
		'
		'ButtonClearRKFolder
		'
		Me.ButtonClearRKFolder.BackColor = System.Drawing.Color.MintCream
		Me.ButtonClearRKFolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ButtonClearRKFolder.ForeColor = System.Drawing.Color.Fuchsia
		Me.ButtonClearRKFolder.Location = New System.Drawing.Point(6, 7)
		Me.ButtonClearRKFolder.Name = "ButtonClearRKFolder"
		Me.ButtonClearRKFolder.Size = New System.Drawing.Size(283, 26)
		Me.ButtonClearRKFolder.TabIndex = 120
		Me.ButtonClearRKFolder.Text = "1- Eski Dosyaları Temizle"
		Me.ButtonClearRKFolder.UseCompatibleTextRendering = True
		Me.ButtonClearRKFolder.UseVisualStyleBackColor = False
		'
		'ButtonRunSetup
		'
		Me.ButtonRunSetup.BackColor = System.Drawing.Color.MintCream
		Me.ButtonRunSetup.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ButtonRunSetup.ForeColor = System.Drawing.Color.Fuchsia
		Me.ButtonRunSetup.Location = New System.Drawing.Point(6, 40)
		Me.ButtonRunSetup.Name = "ButtonRunSetup"
		Me.ButtonRunSetup.Size = New System.Drawing.Size(283, 26)
		Me.ButtonRunSetup.TabIndex = 448
		Me.ButtonRunSetup.Text = "2- Kurulumu başlat"
		Me.ButtonRunSetup.UseCompatibleTextRendering = True
		Me.ButtonRunSetup.UseVisualStyleBackColor = False
		'
		'LinkLabel1
		'
		Me.LinkLabel1.AutoSize = True
		Me.LinkLabel1.BackColor = System.Drawing.Color.Transparent
		Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
		Me.LinkLabel1.ForeColor = System.Drawing.Color.Purple
		Me.LinkLabel1.Location = New System.Drawing.Point(-2, 76)
		Me.LinkLabel1.Name = "LinkLabel1"
		Me.LinkLabel1.Size = New System.Drawing.Size(137, 20)
		Me.LinkLabel1.TabIndex = 445
		Me.LinkLabel1.TabStop = True
		Me.LinkLabel1.Text = "vendor-site.example"
		'
		'LabelTimer
		'
		Me.LabelTimer.Anchor = System.Windows.Forms.AnchorStyles.None
		Me.LabelTimer.BackColor = System.Drawing.Color.Transparent
		Me.LabelTimer.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.LabelTimer.ForeColor = System.Drawing.Color.Black
		Me.LabelTimer.ImageAlign = System.Drawing.ContentAlignment.TopCenter
		Me.LabelTimer.Location = New System.Drawing.Point(269, 78)
		Me.LabelTimer.Name = "LabelTimer"
		Me.LabelTimer.Size = New System.Drawing.Size(18, 23)
		Me.LabelTimer.TabIndex = 449
		Me.LabelTimer.Text = "4"
		Me.LabelTimer.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Timer1
		'
		'
		'ButtonOpenRKFolder
		'
		Me.ButtonOpenRKFolder.BackColor = System.Drawing.Color.MintCream
		Me.ButtonOpenRKFolder.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
		Me.ButtonOpenRKFolder.ForeColor = System.Drawing.Color.Black
		Me.ButtonOpenRKFolder.Location = New System.Drawing.Point(139, 76)
		Me.ButtonOpenRKFolder.Name = "ButtonOpenRKFolder"
		Me.ButtonOpenRKFolder.Size = New System.Drawing.Size(97, 21)
		Me.ButtonOpenRKFolder.TabIndex = 450
		Me.ButtonOpenRKFolder.Text = "Open RK Folder"
		Me.ButtonOpenRKFolder.UseCompatibleTextRendering = True
		Me.ButtonOpenRKFolder.UseVisualStyleBackColor = False
		'
		'Form1
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.ButtonHighlight
		Me.ClientSize = New System.Drawing.Size(294, 101)
		Me.Controls.Add(Me.ButtonOpenRKFolder)
		Me.Controls.Add(Me.ButtonClearRKFolder)
		Me.Controls.Add(Me.LabelTimer)
		Me.Controls.Add(Me.ButtonRunSetup)
		Me.Controls.Add(Me.LinkLabel1)
		Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
		Me.MaximumSize = New System.Drawing.Size(310, 140)
		Me.MinimumSize = New System.Drawing.Size(310, 140)
		Me.Name = "Form1"
		Me.Text = "RK Forced Setup"
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub

	Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
	Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
	Friend WithEvents ButtonClearRKFolder As System.Windows.Forms.Button
	Friend WithEvents ButtonRunSetup As System.Windows.Forms.Button
	Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
	Friend WithEvents LabelTimer As System.Windows.Forms.Label
	Friend WithEvents Timer1 As Timer
	Friend WithEvents ButtonOpenRKFolder As Button
End Class
End Namespace
