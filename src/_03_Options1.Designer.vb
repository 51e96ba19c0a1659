<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class _03_Options1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(_03_Options1))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.grpoptionsbox = New System.Windows.Forms.GroupBox
        Me.radioSelfSelect = New System.Windows.Forms.RadioButton
        Me.radioPackage = New System.Windows.Forms.RadioButton
        Me.btnNext = New System.Windows.Forms.Button
        Me.btnBack = New System.Windows.Forms.Button
        Me.grpoptionsbox.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 26)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Options"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(471, 92)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Please choose the options you want." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "You can either use" & _
            " the files contained in a package or choose" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "the individual components yo" & _
            "urself"
        '
        'grpoptionsbox
        '
        Me.grpoptionsbox.Controls.Add(Me.radioSelfSelect)
        Me.grpoptionsbox.Controls.Add(Me.radioPackage)
        Me.grpoptionsbox.Location = New System.Drawing.Point(16, 149)
        Me.grpoptionsbox.Name = "grpoptionsbox"
        Me.grpoptionsbox.Size = New System.Drawing.Size(406, 104)
        Me.grpoptionsbox.TabIndex = 2
        Me.grpoptionsbox.TabStop = False
        '
        'radioSelfSelect
        '
        Me.radioSelfSelect.AutoSize = True
        Me.radioSelfSelect.Location = New System.Drawing.Point(7, 65)
        Me.radioSelfSelect.Name = "radioSelfSelect"
        Me.radioSelfSelect.Size = New System.Drawing.Size(292, 27)
        Me.radioSelfSelect.TabIndex = 1
        Me.radioSelfSelect.Text = "Choose the files you want yourself"
        Me.radioSelfSelect.UseVisualStyleBackColor = True
        '
        'radioPackage
        '
        Me.radioPackage.AutoSize = True
        Me.radioPackage.Checked = True
        Me.radioPackage.Location = New System.Drawing.Point(7, 31)
        Me.radioPackage.Name = "radioPackage"
        Me.radioPackage.Size = New System.Drawing.Size(393, 27)
        Me.radioPackage.TabIndex = 0
        Me.radioPackage.TabStop = True
        Me.radioPackage.Text = "Use an A500 APX Flash Tool Package (.a500apx)"
        Me.radioPackage.UseVisualStyleBackColor = True
        '
        'btnNext
        '
        Me.btnNext.BackgroundImage = CType(resources.GetObject("btnNext.BackgroundImage"), System.Drawing.Image)
        Me.btnNext.Location = New System.Drawing.Point(480, 300)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(48, 48)
        Me.btnNext.TabIndex = 6
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'btnBack
        '
        Me.btnBack.BackgroundImage = CType(resources.GetObject("btnBack.BackgroundImage"), System.Drawing.Image)
        Me.btnBack.Location = New System.Drawing.Point(12, 300)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(48, 48)
        Me.btnBack.TabIndex = 5
        Me.btnBack.UseVisualStyleBackColor = True
        '
        '_03_Options1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(540, 360)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.grpoptionsbox)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.Name = "_03_Options1"
        Me.Text = "Options"
        Me.grpoptionsbox.ResumeLayout(False)
        Me.grpoptionsbox.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents grpoptionsbox As System.Windows.Forms.GroupBox
    Friend WithEvents radioSelfSelect As System.Windows.Forms.RadioButton
    Friend WithEvents radioPackage As System.Windows.Forms.RadioButton
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnBack As System.Windows.Forms.Button
End Class
