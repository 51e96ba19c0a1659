<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class _04b_FileSelectA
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(_04b_FileSelectA))
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.chkBootloader = New System.Windows.Forms.CheckBox
        Me.txtBootloader = New System.Windows.Forms.TextBox
        Me.chkKernel = New System.Windows.Forms.CheckBox
        Me.txtKernel = New System.Windows.Forms.TextBox
        Me.ofdBootloader = New System.Windows.Forms.OpenFileDialog
        Me.ofdImage = New System.Windows.Forms.OpenFileDialog
        Me.btnNext = New System.Windows.Forms.Button
        Me.btnBack = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Calibri", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(170, 29)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Image Selection"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(483, 138)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = resources.GetString("Label2.Text")
        '
        'chkBootloader
        '
        Me.chkBootloader.AutoSize = True
        Me.chkBootloader.Location = New System.Drawing.Point(17, 204)
        Me.chkBootloader.Name = "chkBootloader"
        Me.chkBootloader.Size = New System.Drawing.Size(114, 27)
        Me.chkBootloader.TabIndex = 2
        Me.chkBootloader.Text = "Bootloader"
        Me.chkBootloader.UseVisualStyleBackColor = True
        '
        'txtBootloader
        '
        Me.txtBootloader.Location = New System.Drawing.Point(138, 202)
        Me.txtBootloader.Name = "txtBootloader"
        Me.txtBootloader.ReadOnly = True
        Me.txtBootloader.Size = New System.Drawing.Size(390, 31)
        Me.txtBootloader.TabIndex = 3
        '
        'chkKernel
        '
        Me.chkKernel.AutoSize = True
        Me.chkKernel.Location = New System.Drawing.Point(17, 245)
        Me.chkKernel.Name = "chkKernel"
        Me.chkKernel.Size = New System.Drawing.Size(78, 27)
        Me.chkKernel.TabIndex = 4
        Me.chkKernel.Text = "Kernel"
        Me.chkKernel.UseVisualStyleBackColor = True
        '
        'txtKernel
        '
        Me.txtKernel.Location = New System.Drawing.Point(138, 243)
        Me.txtKernel.Name = "txtKernel"
        Me.txtKernel.ReadOnly = True
        Me.txtKernel.Size = New System.Drawing.Size(390, 31)
        Me.txtKernel.TabIndex = 5
        '
        'ofdBootloader
        '
        Me.ofdBootloader.FileName = "bootloader.bin"
        Me.ofdBootloader.Filter = "Bootloaders|*.bin"
        '
        'ofdImage
        '
        Me.ofdImage.Filter = "APX Mode Images|*.img"
        '
        'btnNext
        '
        Me.btnNext.BackgroundImage = CType(resources.GetObject("btnNext.BackgroundImage"), System.Drawing.Image)
        Me.btnNext.Location = New System.Drawing.Point(480, 300)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(48, 48)
        Me.btnNext.TabIndex = 10
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'btnBack
        '
        Me.btnBack.BackgroundImage = CType(resources.GetObject("btnBack.BackgroundImage"), System.Drawing.Image)
        Me.btnBack.Location = New System.Drawing.Point(12, 300)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(48, 48)
        Me.btnBack.TabIndex = 9
        Me.btnBack.UseVisualStyleBackColor = True
        '
        '_04b_FileSelectA
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(540, 360)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.txtKernel)
        Me.Controls.Add(Me.chkKernel)
        Me.Controls.Add(Me.txtBootloader)
        Me.Controls.Add(Me.chkBootloader)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(5, 5, 5, 5)
        Me.Name = "_04b_FileSelectA"
        Me.Text = "_04b_FileSelectA"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chkBootloader As System.Windows.Forms.CheckBox
    Friend WithEvents txtBootloader As System.Windows.Forms.TextBox
    Friend WithEvents chkKernel As System.Windows.Forms.CheckBox
    Friend WithEvents txtKernel As System.Windows.Forms.TextBox
    Friend WithEvents ofdBootloader As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ofdImage As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnBack As System.Windows.Forms.Button
End Class
