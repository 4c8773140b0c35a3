<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FormG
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormG))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextName = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Var1 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Var2 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Var3 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Var4 = New System.Windows.Forms.TextBox()
        Me.Var5 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Var6 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Var7 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.result = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.BtnSelectImage = New System.Windows.Forms.Button()
        Me.BtnGenerate = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.PictureOverview = New System.Windows.Forms.PictureBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Defaut1 = New System.Windows.Forms.TextBox()
        Me.Defaut2 = New System.Windows.Forms.TextBox()
        Me.Defaut3 = New System.Windows.Forms.TextBox()
        Me.Defaut4 = New System.Windows.Forms.TextBox()
        Me.Defaut5 = New System.Windows.Forms.TextBox()
        Me.Defaut6 = New System.Windows.Forms.TextBox()
        Me.Defaut7 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.CheckPartview = New System.Windows.Forms.CheckBox()
        CType(Me.PictureOverview, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(101, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Name of extension :"
        '
        'TextName
        '
        Me.TextName.Location = New System.Drawing.Point(119, 9)
        Me.TextName.Name = "TextName"
        Me.TextName.Size = New System.Drawing.Size(332, 20)
        Me.TextName.TabIndex = 1
        Me.TextName.Text = "CNC"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 76)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(60, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Variable 1 :"
        '
        'Var1
        '
        Me.Var1.Location = New System.Drawing.Point(78, 73)
        Me.Var1.Name = "Var1"
        Me.Var1.Size = New System.Drawing.Size(124, 20)
        Me.Var1.TabIndex = 3
        Me.Var1.Text = "Radius R"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(141, 35)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(255, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Example : (Fanuc_Mill_G12_Circular_Pocket_Milling)"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(281, 73)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Example : Radius R"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(145, 102)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(0, 13)
        Me.Label5.TabIndex = 8
        '
        'Var2
        '
        Me.Var2.Location = New System.Drawing.Point(78, 99)
        Me.Var2.Name = "Var2"
        Me.Var2.Size = New System.Drawing.Size(124, 20)
        Me.Var2.TabIndex = 7
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 102)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 13)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Variable 2 :"
        '
        'Var3
        '
        Me.Var3.Location = New System.Drawing.Point(78, 125)
        Me.Var3.Name = "Var3"
        Me.Var3.Size = New System.Drawing.Size(124, 20)
        Me.Var3.TabIndex = 10
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 128)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 13)
        Me.Label7.TabIndex = 9
        Me.Label7.Text = "Variable 3 :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 156)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 13)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "Variable 4 :"
        '
        'Var4
        '
        Me.Var4.Location = New System.Drawing.Point(78, 153)
        Me.Var4.Name = "Var4"
        Me.Var4.Size = New System.Drawing.Size(124, 20)
        Me.Var4.TabIndex = 12
        '
        'Var5
        '
        Me.Var5.Location = New System.Drawing.Point(78, 179)
        Me.Var5.Name = "Var5"
        Me.Var5.Size = New System.Drawing.Size(124, 20)
        Me.Var5.TabIndex = 14
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 182)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(60, 13)
        Me.Label9.TabIndex = 13
        Me.Label9.Text = "Variable 5 :"
        '
        'Var6
        '
        Me.Var6.Location = New System.Drawing.Point(78, 205)
        Me.Var6.Name = "Var6"
        Me.Var6.Size = New System.Drawing.Size(124, 20)
        Me.Var6.TabIndex = 16
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 208)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(60, 13)
        Me.Label10.TabIndex = 15
        Me.Label10.Text = "Variable 6 :"
        '
        'Var7
        '
        Me.Var7.Location = New System.Drawing.Point(78, 231)
        Me.Var7.Name = "Var7"
        Me.Var7.Size = New System.Drawing.Size(124, 20)
        Me.Var7.TabIndex = 18
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 234)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(60, 13)
        Me.Label11.TabIndex = 17
        Me.Label11.Text = "Variable 7 :"
        '
        'result
        '
        Me.result.Location = New System.Drawing.Point(78, 260)
        Me.result.Multiline = True
        Me.result.Name = "result"
        Me.result.Size = New System.Drawing.Size(405, 113)
        Me.result.TabIndex = 20
        Me.result.Text = "G77 R{1} X{2}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "G80"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(29, 263)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(43, 13)
        Me.Label12.TabIndex = 19
        Me.Label12.Text = "Result :"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(75, 386)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(168, 26)
        Me.Label13.TabIndex = 21
        Me.Label13.Text = "Example : G12 I{1} F{2} Z{3} D{4}" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "G80"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(312, 97)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(42, 13)
        Me.Label14.TabIndex = 22
        Me.Label14.Text = "Image :"
        '
        'BtnSelectImage
        '
        Me.BtnSelectImage.Location = New System.Drawing.Point(360, 92)
        Me.BtnSelectImage.Name = "BtnSelectImage"
        Me.BtnSelectImage.Size = New System.Drawing.Size(123, 23)
        Me.BtnSelectImage.TabIndex = 23
        Me.BtnSelectImage.Text = "Select image"
        Me.BtnSelectImage.UseVisualStyleBackColor = True
        '
        'BtnGenerate
        '
        Me.BtnGenerate.Location = New System.Drawing.Point(358, 426)
        Me.BtnGenerate.Name = "BtnGenerate"
        Me.BtnGenerate.Size = New System.Drawing.Size(125, 28)
        Me.BtnGenerate.TabIndex = 24
        Me.BtnGenerate.Text = "Export extension"
        Me.BtnGenerate.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(364, 117)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(115, 16)
        Me.Label15.TabIndex = 25
        Me.Label15.Text = "300px width max"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureOverview
        '
        Me.PictureOverview.Location = New System.Drawing.Point(284, 139)
        Me.PictureOverview.Name = "PictureOverview"
        Me.PictureOverview.Size = New System.Drawing.Size(201, 112)
        Me.PictureOverview.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureOverview.TabIndex = 26
        Me.PictureOverview.TabStop = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(266, 426)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(86, 28)
        Me.Button1.TabIndex = 27
        Me.Button1.Text = "Overview"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Defaut1
        '
        Me.Defaut1.Location = New System.Drawing.Point(208, 73)
        Me.Defaut1.Name = "Defaut1"
        Me.Defaut1.Size = New System.Drawing.Size(67, 20)
        Me.Defaut1.TabIndex = 28
        Me.Defaut1.Text = "0.0"
        '
        'Defaut2
        '
        Me.Defaut2.Location = New System.Drawing.Point(208, 99)
        Me.Defaut2.Name = "Defaut2"
        Me.Defaut2.Size = New System.Drawing.Size(67, 20)
        Me.Defaut2.TabIndex = 29
        Me.Defaut2.Text = "0.0"
        '
        'Defaut3
        '
        Me.Defaut3.Location = New System.Drawing.Point(208, 125)
        Me.Defaut3.Name = "Defaut3"
        Me.Defaut3.Size = New System.Drawing.Size(67, 20)
        Me.Defaut3.TabIndex = 30
        Me.Defaut3.Text = "0.0"
        '
        'Defaut4
        '
        Me.Defaut4.Location = New System.Drawing.Point(208, 153)
        Me.Defaut4.Name = "Defaut4"
        Me.Defaut4.Size = New System.Drawing.Size(67, 20)
        Me.Defaut4.TabIndex = 31
        Me.Defaut4.Text = "0.0"
        '
        'Defaut5
        '
        Me.Defaut5.Location = New System.Drawing.Point(208, 179)
        Me.Defaut5.Name = "Defaut5"
        Me.Defaut5.Size = New System.Drawing.Size(67, 20)
        Me.Defaut5.TabIndex = 32
        Me.Defaut5.Text = "0.0"
        '
        'Defaut6
        '
        Me.Defaut6.Location = New System.Drawing.Point(208, 205)
        Me.Defaut6.Name = "Defaut6"
        Me.Defaut6.Size = New System.Drawing.Size(67, 20)
        Me.Defaut6.TabIndex = 33
        Me.Defaut6.Text = "0.0"
        '
        'Defaut7
        '
        Me.Defaut7.Location = New System.Drawing.Point(208, 231)
        Me.Defaut7.Name = "Defaut7"
        Me.Defaut7.Size = New System.Drawing.Size(67, 20)
        Me.Defaut7.TabIndex = 34
        Me.Defaut7.Text = "0.0"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(205, 57)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(68, 13)
        Me.Label16.TabIndex = 35
        Me.Label16.Text = "Defaut value"
        '
        'CheckPartview
        '
        Me.CheckPartview.AutoSize = True
        Me.CheckPartview.Location = New System.Drawing.Point(12, 437)
        Me.CheckPartview.Name = "CheckPartview"
        Me.CheckPartview.Size = New System.Drawing.Size(165, 17)
        Me.CheckPartview.TabIndex = 36
        Me.CheckPartview.Text = "Can select points on partview"
        Me.CheckPartview.UseVisualStyleBackColor = True
        '
        'FormG
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(497, 466)
        Me.Controls.Add(Me.CheckPartview)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Defaut7)
        Me.Controls.Add(Me.Defaut6)
        Me.Controls.Add(Me.Defaut5)
        Me.Controls.Add(Me.Defaut4)
        Me.Controls.Add(Me.Defaut3)
        Me.Controls.Add(Me.Defaut2)
        Me.Controls.Add(Me.Defaut1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.PictureOverview)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.BtnGenerate)
        Me.Controls.Add(Me.BtnSelectImage)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.result)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Var7)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Var6)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Var5)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Var4)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Var3)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Var2)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Var1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TextName)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FormG"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CNC PAD Extensions creator"
        CType(Me.PictureOverview, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Var1 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Var2 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Var3 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Var4 As System.Windows.Forms.TextBox
    Friend WithEvents Var5 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Var6 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Var7 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents result As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents BtnSelectImage As System.Windows.Forms.Button
    Friend WithEvents BtnGenerate As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents PictureOverview As System.Windows.Forms.PictureBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Defaut1 As System.Windows.Forms.TextBox
    Friend WithEvents Defaut2 As System.Windows.Forms.TextBox
    Friend WithEvents Defaut3 As System.Windows.Forms.TextBox
    Friend WithEvents Defaut4 As System.Windows.Forms.TextBox
    Friend WithEvents Defaut5 As System.Windows.Forms.TextBox
    Friend WithEvents Defaut6 As System.Windows.Forms.TextBox
    Friend WithEvents Defaut7 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents CheckPartview As System.Windows.Forms.CheckBox

End Class
