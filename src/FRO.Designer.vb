<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRO
    Inherits System.Windows.Forms.Form

    'Form 重写 Dispose，以清理组件列表。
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

    'Windows 窗体设计器所必需的
    Private components As System.ComponentModel.IContainer

    '注意: 以下过程是 Windows 窗体设计器所必需的
    '可以使用 Windows 窗体设计器修改它。
    '不要使用代码编辑器修改它。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRO))
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.CmbState = New System.Windows.Forms.ComboBox
        Me.TxtViscosity = New System.Windows.Forms.TextBox
        Me.TxtC = New System.Windows.Forms.TextBox
        Me.TxtP2 = New System.Windows.Forms.TextBox
        Me.TxtP1 = New System.Windows.Forms.TextBox
        Me.TxtT = New System.Windows.Forms.TextBox
        Me.TxtQ = New System.Windows.Forms.TextBox
        Me.TxtPD = New System.Windows.Forms.TextBox
        Me.Txtk = New System.Windows.Forms.TextBox
        Me.TxtZ = New System.Windows.Forms.TextBox
        Me.TxtM = New System.Windows.Forms.TextBox
        Me.TxtDensity = New System.Windows.Forms.TextBox
        Me.TxtFluid = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.BtC = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Txtd = New System.Windows.Forms.TextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.TxtRe = New System.Windows.Forms.TextBox
        Me.TxtR = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.BtE = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.CmbState)
        Me.GroupBox2.Controls.Add(Me.TxtViscosity)
        Me.GroupBox2.Controls.Add(Me.TxtC)
        Me.GroupBox2.Controls.Add(Me.TxtP2)
        Me.GroupBox2.Controls.Add(Me.TxtP1)
        Me.GroupBox2.Controls.Add(Me.TxtT)
        Me.GroupBox2.Controls.Add(Me.TxtQ)
        Me.GroupBox2.Controls.Add(Me.TxtPD)
        Me.GroupBox2.Controls.Add(Me.Txtk)
        Me.GroupBox2.Controls.Add(Me.TxtZ)
        Me.GroupBox2.Controls.Add(Me.TxtM)
        Me.GroupBox2.Controls.Add(Me.TxtDensity)
        Me.GroupBox2.Controls.Add(Me.TxtFluid)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label12)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label14)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.Label17)
        Me.GroupBox2.Controls.Add(Me.Label18)
        Me.GroupBox2.Controls.Add(Me.Label19)
        Me.GroupBox2.Controls.Add(Me.Label20)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(247, 384)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "工艺条件"
        '
        'CmbState
        '
        Me.CmbState.FormattingEnabled = True
        Me.CmbState.Items.AddRange(New Object() {"液态", "气态", "蒸汽"})
        Me.CmbState.Location = New System.Drawing.Point(87, 46)
        Me.CmbState.Name = "CmbState"
        Me.CmbState.Size = New System.Drawing.Size(87, 20)
        Me.CmbState.TabIndex = 1
        Me.CmbState.Text = "液态"
        '
        'TxtViscosity
        '
        Me.TxtViscosity.Location = New System.Drawing.Point(87, 184)
        Me.TxtViscosity.Name = "TxtViscosity"
        Me.TxtViscosity.Size = New System.Drawing.Size(88, 21)
        Me.TxtViscosity.TabIndex = 6
        '
        'TxtC
        '
        Me.TxtC.Location = New System.Drawing.Point(87, 211)
        Me.TxtC.Name = "TxtC"
        Me.TxtC.Size = New System.Drawing.Size(88, 21)
        Me.TxtC.TabIndex = 7
        Me.TxtC.Text = "0.6"
        '
        'TxtP2
        '
        Me.TxtP2.Location = New System.Drawing.Point(87, 351)
        Me.TxtP2.Name = "TxtP2"
        Me.TxtP2.Size = New System.Drawing.Size(88, 21)
        Me.TxtP2.TabIndex = 12
        '
        'TxtP1
        '
        Me.TxtP1.Location = New System.Drawing.Point(87, 323)
        Me.TxtP1.Name = "TxtP1"
        Me.TxtP1.Size = New System.Drawing.Size(88, 21)
        Me.TxtP1.TabIndex = 11
        '
        'TxtT
        '
        Me.TxtT.Location = New System.Drawing.Point(87, 295)
        Me.TxtT.Name = "TxtT"
        Me.TxtT.Size = New System.Drawing.Size(88, 21)
        Me.TxtT.TabIndex = 10
        '
        'TxtQ
        '
        Me.TxtQ.Location = New System.Drawing.Point(87, 267)
        Me.TxtQ.Name = "TxtQ"
        Me.TxtQ.Size = New System.Drawing.Size(88, 21)
        Me.TxtQ.TabIndex = 9
        '
        'TxtPD
        '
        Me.TxtPD.Location = New System.Drawing.Point(87, 239)
        Me.TxtPD.Name = "TxtPD"
        Me.TxtPD.Size = New System.Drawing.Size(88, 21)
        Me.TxtPD.TabIndex = 8
        '
        'Txtk
        '
        Me.Txtk.Location = New System.Drawing.Point(87, 157)
        Me.Txtk.Name = "Txtk"
        Me.Txtk.Size = New System.Drawing.Size(88, 21)
        Me.Txtk.TabIndex = 5
        '
        'TxtZ
        '
        Me.TxtZ.Location = New System.Drawing.Point(87, 129)
        Me.TxtZ.Name = "TxtZ"
        Me.TxtZ.Size = New System.Drawing.Size(88, 21)
        Me.TxtZ.TabIndex = 4
        '
        'TxtM
        '
        Me.TxtM.Location = New System.Drawing.Point(87, 101)
        Me.TxtM.Name = "TxtM"
        Me.TxtM.Size = New System.Drawing.Size(88, 21)
        Me.TxtM.TabIndex = 3
        '
        'TxtDensity
        '
        Me.TxtDensity.Location = New System.Drawing.Point(87, 73)
        Me.TxtDensity.Name = "TxtDensity"
        Me.TxtDensity.Size = New System.Drawing.Size(88, 21)
        Me.TxtDensity.TabIndex = 2
        '
        'TxtFluid
        '
        Me.TxtFluid.Location = New System.Drawing.Point(86, 19)
        Me.TxtFluid.Name = "TxtFluid"
        Me.TxtFluid.Size = New System.Drawing.Size(88, 21)
        Me.TxtFluid.TabIndex = 0
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 160)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(59, 12)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "绝热指数k"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 132)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(59, 12)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "压缩系数Z"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(24, 104)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(47, 12)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "分子量M"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(35, 299)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(173, 12)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "温度T                     ℃"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(34, 187)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(185, 12)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "粘度μ                    mPas"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 214)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "流量系数C"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(6, 354)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(227, 12)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "出口压力P2                     MPa(a)"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(6, 326)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(227, 12)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "入口压力P1                     MPa(a)"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(12, 270)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(209, 12)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "计算流量Q                     m3/h"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(12, 242)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(197, 12)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "管道内径D                     mm"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(30, 76)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(197, 12)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "密度ρ                     kg/m3"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(42, 49)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(29, 12)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "状态"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(42, 22)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(29, 12)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "介质"
        '
        'BtC
        '
        Me.BtC.Location = New System.Drawing.Point(265, 147)
        Me.BtC.Name = "BtC"
        Me.BtC.Size = New System.Drawing.Size(102, 26)
        Me.BtC.TabIndex = 13
        Me.BtC.Text = "计算"
        Me.BtC.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBox2)
        Me.GroupBox1.Location = New System.Drawing.Point(264, 232)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(248, 164)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "说明"
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Location = New System.Drawing.Point(11, 14)
        Me.TextBox2.Multiline = True
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.ReadOnly = True
        Me.TextBox2.Size = New System.Drawing.Size(231, 148)
        Me.TextBox2.TabIndex = 4
        Me.TextBox2.Text = resources.GetString("TextBox2.Text")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(23, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(197, 12)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "孔板孔径d                     mm"
        '
        'Txtd
        '
        Me.Txtd.Location = New System.Drawing.Point(97, 25)
        Me.Txtd.Name = "Txtd"
        Me.Txtd.ReadOnly = True
        Me.Txtd.Size = New System.Drawing.Size(88, 21)
        Me.Txtd.TabIndex = 14
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.TxtRe)
        Me.GroupBox3.Controls.Add(Me.TxtR)
        Me.GroupBox3.Controls.Add(Me.Txtd)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Location = New System.Drawing.Point(265, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(248, 110)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "计算结果"
        '
        'TxtRe
        '
        Me.TxtRe.Location = New System.Drawing.Point(97, 79)
        Me.TxtRe.Name = "TxtRe"
        Me.TxtRe.ReadOnly = True
        Me.TxtRe.Size = New System.Drawing.Size(88, 21)
        Me.TxtRe.TabIndex = 16
        '
        'TxtR
        '
        Me.TxtR.Location = New System.Drawing.Point(97, 52)
        Me.TxtR.Name = "TxtR"
        Me.TxtR.ReadOnly = True
        Me.TxtR.Size = New System.Drawing.Size(88, 21)
        Me.TxtR.TabIndex = 15
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(32, 82)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(53, 12)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "雷诺数Re"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(32, 55)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(53, 12)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "孔径比β"
        '
        'BtE
        '
        Me.BtE.Location = New System.Drawing.Point(411, 147)
        Me.BtE.Name = "BtE"
        Me.BtE.Size = New System.Drawing.Size(102, 26)
        Me.BtE.TabIndex = 17
        Me.BtE.Text = "导出"
        Me.BtE.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(284, 201)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(215, 12)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "作者：王明，E-MAIL:WANGMING@MAIL.EXAMPLE"
        '
        'FRO
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(524, 403)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.BtE)
        Me.Controls.Add(Me.BtC)
        Me.Controls.Add(Me.GroupBox2)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "FRO"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "孔板计算"
        Me.TopMost = True
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents CmbState As System.Windows.Forms.ComboBox
    Friend WithEvents TxtPD As System.Windows.Forms.TextBox
    Friend WithEvents Txtk As System.Windows.Forms.TextBox
    Friend WithEvents TxtZ As System.Windows.Forms.TextBox
    Friend WithEvents TxtM As System.Windows.Forms.TextBox
    Friend WithEvents TxtDensity As System.Windows.Forms.TextBox
    Friend WithEvents TxtFluid As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TxtT As System.Windows.Forms.TextBox
    Friend WithEvents TxtQ As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents TxtP2 As System.Windows.Forms.TextBox
    Friend WithEvents TxtP1 As System.Windows.Forms.TextBox
    Friend WithEvents BtC As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtC As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Txtd As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtR As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents BtE As System.Windows.Forms.Button
    Friend WithEvents TxtViscosity As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TxtRe As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label

End Class
