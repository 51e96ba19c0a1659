<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class _04b_FileSelectB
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(_04b_FileSelectB))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.chkRecovery = New System.Windows.Forms.CheckBox()
        Me.txtRecovery = New System.Windows.Forms.TextBox()
        Me.chkFlexrom = New System.Windows.Forms.CheckBox()
        Me.txtFlexrom = New System.Windows.Forms.TextBox()
        Me.chkSystem = New System.Windows.Forms.CheckBox()
        Me.txtSystem = New System.Windows.Forms.TextBox()
        Me.chkData = New System.Windows.Forms.CheckBox()
        Me.txtData = New System.Windows.Forms.TextBox()
        Me.chkCache = New System.Windows.Forms.CheckBox()
        Me.txtCache = New System.Windows.Forms.TextBox()
        Me.ofdImage = New System.Windows.Forms.OpenFileDialog()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnBack = New System.Windows.Forms.Button()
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
        Me.Label2.Size = New System.Drawing.Size(483, 46)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = resources.GetString("Label2.Text")
        '
        'chkRecovery
        '
        Me.chkRecovery.AutoSize = True
        Me.chkRecovery.Location = New System.Drawing.Point(17, 102)
        Me.chkRecovery.Name = "chkRecovery"
        Me.chkRecovery.Size = New System.Drawing.Size(100, 27)
        Me.chkRecovery.TabIndex = 2
        Me.chkRecovery.Text = "Recovery"
        Me.chkRecovery.UseVisualStyleBackColor = True
        '
        'txtRecovery
        '
        Me.txtRecovery.Location = New System.Drawing.Point(138, 100)
        Me.txtRecovery.Name = "txtRecovery"
        Me.txtRecovery.ReadOnly = True
        Me.txtRecovery.Size = New System.Drawing.Size(390, 31)
        Me.txtRecovery.TabIndex = 3
        '
        'chkFlexrom
        '
        Me.chkFlexrom.AutoSize = True
        Me.chkFlexrom.Location = New System.Drawing.Point(17, 142)
        Me.chkFlexrom.Name = "chkFlexrom"
        Me.chkFlexrom.Size = New System.Drawing.Size(100, 27)
        Me.chkFlexrom.TabIndex = 4
        Me.chkFlexrom.Text = "Flexrom"
        Me.chkFlexrom.UseVisualStyleBackColor = True
        '
        'txtFlexrom
        '
        Me.txtFlexrom.Location = New System.Drawing.Point(138, 140)
        Me.txtFlexrom.Name = "txtFlexrom"
        Me.txtFlexrom.ReadOnly = True
        Me.txtFlexrom.Size = New System.Drawing.Size(390, 31)
        Me.txtFlexrom.TabIndex = 5
        '
        'chkSystem
        '
        Me.chkSystem.AutoSize = True
        Me.chkSystem.Location = New System.Drawing.Point(17, 182)
        Me.chkSystem.Name = "chkSystem"
        Me.chkSystem.Size = New System.Drawing.Size(100, 27)
        Me.chkSystem.TabIndex = 6
        Me.chkSystem.Text = "System"
        Me.chkSystem.UseVisualStyleBackColor = True
        '
        'txtSystem
        '
        Me.txtSystem.Location = New System.Drawing.Point(138, 180)
        Me.txtSystem.Name = "txtSystem"
        Me.txtSystem.ReadOnly = True
        Me.txtSystem.Size = New System.Drawing.Size(390, 31)
        Me.txtSystem.TabIndex = 7
        '
        'chkData
        '
        Me.chkData.AutoSize = True
        Me.chkData.Location = New System.Drawing.Point(17, 222)
        Me.chkData.Name = "chkData"
        Me.chkData.Size = New System.Drawing.Size(100, 27)
        Me.chkData.TabIndex = 8
        Me.chkData.Text = "Data"
        Me.chkData.UseVisualStyleBackColor = True
        '
        'txtData
        '
        Me.txtData.Location = New System.Drawing.Point(138, 220)
        Me.txtData.Name = "txtData"
        Me.txtData.ReadOnly = True
        Me.txtData.Size = New System.Drawing.Size(390, 31)
        Me.txtData.TabIndex = 9
        '
        'chkCache
        '
        Me.chkCache.AutoSize = True
        Me.chkCache.Location = New System.Drawing.Point(17, 262)
        Me.chkCache.Name = "chkCache"
        Me.chkCache.Size = New System.Drawing.Size(100, 27)
        Me.chkCache.TabIndex = 10
        Me.chkCache.Text = "Cache"
        Me.chkCache.UseVisualStyleBackColor = True
        '
        'txtCache
        '
        Me.txtCache.Location = New System.Drawing.Point(138, 260)
        Me.txtCache.Name = "txtCache"
        Me.txtCache.ReadOnly = True
        Me.txtCache.Size = New System.Drawing.Size(390, 31)
        Me.txtCache.TabIndex = 11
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
        Me.btnNext.TabIndex = 13
        Me.btnNext.UseVisualStyleBackColor = True
        '
        'btnBack
        '
        Me.btnBack.BackgroundImage = CType(resources.GetObject("btnBack.BackgroundImage"), System.Drawing.Image)
        Me.btnBack.Location = New System.Drawing.Point(12, 300)
        Me.btnBack.Name = "btnBack"
        Me.btnBack.Size = New System.Drawing.Size(48, 48)
        Me.btnBack.TabIndex = 12
        Me.btnBack.UseVisualStyleBackColor = True
        '
        '_04b_FileSelectB
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(10.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(540, 360)
        Me.Controls.Add(Me.btnNext)
        Me.Controls.Add(Me.btnBack)
        Me.Controls.Add(Me.chkCache)
        Me.Controls.Add(Me.txtCache)
        Me.Controls.Add(Me.chkData)
        Me.Controls.Add(Me.txtData)
        Me.Controls.Add(Me.chkSystem)
        Me.Controls.Add(Me.txtSystem)
        Me.Controls.Add(Me.chkFlexrom)
        Me.Controls.Add(Me.txtFlexrom)
        Me.Controls.Add(Me.chkRecovery)
        Me.Controls.Add(Me.txtRecovery)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Calibri", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Margin = New System.Windows.Forms.Padding(5)
        Me.Name = "_04b_FileSelectB"
        Me.Text = "_04b_FileSelectB"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chkRecovery As System.Windows.Forms.CheckBox
    Friend WithEvents txtRecovery As System.Windows.Forms.TextBox
    Friend WithEvents chkFlexrom As System.Windows.Forms.CheckBox
    Friend WithEvents txtFlexrom As System.Windows.Forms.TextBox
    Friend WithEvents chkSystem As System.Windows.Forms.CheckBox
    Friend WithEvents txtSystem As System.Windows.Forms.TextBox
    Friend WithEvents chkData As System.Windows.Forms.CheckBox
    Friend WithEvents txtData As System.Windows.Forms.TextBox
    Friend WithEvents chkCache As System.Windows.Forms.CheckBox
    Friend WithEvents txtCache As System.Windows.Forms.TextBox
    Friend WithEvents ofdImage As System.Windows.Forms.OpenFileDialog
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents btnBack As System.Windows.Forms.Button
End Class
