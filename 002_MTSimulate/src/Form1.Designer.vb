<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'フォーム がコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TextBox_MB = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBox_CPU = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TextBox_FAN2 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBox_FAN1 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.CheckBox_SRC = New System.Windows.Forms.CheckBox()
        Me.CheckBox_STP = New System.Windows.Forms.CheckBox()
        Me.CheckBox_SER = New System.Windows.Forms.CheckBox()
        Me.CheckBox_RSC = New System.Windows.Forms.CheckBox()
        Me.CheckBox_SUT = New System.Windows.Forms.CheckBox()
        Me.CheckBox_TP = New System.Windows.Forms.CheckBox()
        Me.CheckBox_RRR = New System.Windows.Forms.CheckBox()
        Me.Button_START = New System.Windows.Forms.Button()
        Me.Button_STOP = New System.Windows.Forms.Button()
        Me.Button_EXIT = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TextBox_MB)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TextBox_CPU)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(163, 78)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Temperature(deg C)"
        '
        'TextBox_MB
        '
        Me.TextBox_MB.Location = New System.Drawing.Point(65, 43)
        Me.TextBox_MB.Name = "TextBox_MB"
        Me.TextBox_MB.Size = New System.Drawing.Size(69, 19)
        Me.TextBox_MB.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(15, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(28, 12)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "M/B"
        '
        'TextBox_CPU
        '
        Me.TextBox_CPU.Location = New System.Drawing.Point(65, 18)
        Me.TextBox_CPU.Name = "TextBox_CPU"
        Me.TextBox_CPU.Size = New System.Drawing.Size(69, 19)
        Me.TextBox_CPU.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(15, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(28, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "CPU"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TextBox_FAN2)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.TextBox_FAN1)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 111)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(163, 78)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Fan(rpm)"
        '
        'TextBox_FAN2
        '
        Me.TextBox_FAN2.Location = New System.Drawing.Point(65, 43)
        Me.TextBox_FAN2.Name = "TextBox_FAN2"
        Me.TextBox_FAN2.Size = New System.Drawing.Size(69, 19)
        Me.TextBox_FAN2.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(15, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(30, 12)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Fan2"
        '
        'TextBox_FAN1
        '
        Me.TextBox_FAN1.Location = New System.Drawing.Point(65, 18)
        Me.TextBox_FAN1.Name = "TextBox_FAN1"
        Me.TextBox_FAN1.Size = New System.Drawing.Size(69, 19)
        Me.TextBox_FAN1.TabIndex = 1
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(15, 23)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(30, 12)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Fan1"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CheckBox_SRC)
        Me.GroupBox3.Controls.Add(Me.CheckBox_STP)
        Me.GroupBox3.Controls.Add(Me.CheckBox_SER)
        Me.GroupBox3.Controls.Add(Me.CheckBox_RSC)
        Me.GroupBox3.Controls.Add(Me.CheckBox_SUT)
        Me.GroupBox3.Controls.Add(Me.CheckBox_TP)
        Me.GroupBox3.Controls.Add(Me.CheckBox_RRR)
        Me.GroupBox3.Location = New System.Drawing.Point(192, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(189, 177)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "SMART"
        '
        'CheckBox_SRC
        '
        Me.CheckBox_SRC.AutoSize = True
        Me.CheckBox_SRC.Location = New System.Drawing.Point(19, 154)
        Me.CheckBox_SRC.Name = "CheckBox_SRC"
        Me.CheckBox_SRC.Size = New System.Drawing.Size(112, 16)
        Me.CheckBox_SRC.TabIndex = 6
        Me.CheckBox_SRC.Text = "Spin Retry Count"
        Me.CheckBox_SRC.UseVisualStyleBackColor = True
        '
        'CheckBox_STP
        '
        Me.CheckBox_STP.AutoSize = True
        Me.CheckBox_STP.Location = New System.Drawing.Point(19, 132)
        Me.CheckBox_STP.Name = "CheckBox_STP"
        Me.CheckBox_STP.Size = New System.Drawing.Size(146, 16)
        Me.CheckBox_STP.TabIndex = 5
        Me.CheckBox_STP.Text = "Seek Time Performance"
        Me.CheckBox_STP.UseVisualStyleBackColor = True
        '
        'CheckBox_SER
        '
        Me.CheckBox_SER.AutoSize = True
        Me.CheckBox_SER.Location = New System.Drawing.Point(19, 110)
        Me.CheckBox_SER.Name = "CheckBox_SER"
        Me.CheckBox_SER.Size = New System.Drawing.Size(106, 16)
        Me.CheckBox_SER.TabIndex = 4
        Me.CheckBox_SER.Text = "Seek Error Rate"
        Me.CheckBox_SER.UseVisualStyleBackColor = True
        '
        'CheckBox_RSC
        '
        Me.CheckBox_RSC.AutoSize = True
        Me.CheckBox_RSC.Location = New System.Drawing.Point(19, 88)
        Me.CheckBox_RSC.Name = "CheckBox_RSC"
        Me.CheckBox_RSC.Size = New System.Drawing.Size(159, 16)
        Me.CheckBox_RSC.TabIndex = 3
        Me.CheckBox_RSC.Text = "Reallocated Sector Count "
        Me.CheckBox_RSC.UseVisualStyleBackColor = True
        '
        'CheckBox_SUT
        '
        Me.CheckBox_SUT.AutoSize = True
        Me.CheckBox_SUT.Location = New System.Drawing.Point(19, 66)
        Me.CheckBox_SUT.Name = "CheckBox_SUT"
        Me.CheckBox_SUT.Size = New System.Drawing.Size(93, 16)
        Me.CheckBox_SUT.TabIndex = 2
        Me.CheckBox_SUT.Text = "Spin Up Time"
        Me.CheckBox_SUT.UseVisualStyleBackColor = True
        '
        'CheckBox_TP
        '
        Me.CheckBox_TP.AutoSize = True
        Me.CheckBox_TP.Location = New System.Drawing.Point(19, 44)
        Me.CheckBox_TP.Name = "CheckBox_TP"
        Me.CheckBox_TP.Size = New System.Drawing.Size(149, 16)
        Me.CheckBox_TP.TabIndex = 1
        Me.CheckBox_TP.Text = "Throughput Performance"
        Me.CheckBox_TP.UseVisualStyleBackColor = True
        '
        'CheckBox_RRR
        '
        Me.CheckBox_RRR.AutoSize = True
        Me.CheckBox_RRR.Location = New System.Drawing.Point(19, 22)
        Me.CheckBox_RRR.Name = "CheckBox_RRR"
        Me.CheckBox_RRR.Size = New System.Drawing.Size(133, 16)
        Me.CheckBox_RRR.TabIndex = 0
        Me.CheckBox_RRR.Text = "Raw Read Error Rate"
        Me.CheckBox_RRR.UseVisualStyleBackColor = True
        '
        'Button_START
        '
        Me.Button_START.Location = New System.Drawing.Point(401, 17)
        Me.Button_START.Name = "Button_START"
        Me.Button_START.Size = New System.Drawing.Size(80, 24)
        Me.Button_START.TabIndex = 3
        Me.Button_START.Text = "Start"
        Me.Button_START.UseVisualStyleBackColor = True
        '
        'Button_STOP
        '
        Me.Button_STOP.Location = New System.Drawing.Point(401, 56)
        Me.Button_STOP.Name = "Button_STOP"
        Me.Button_STOP.Size = New System.Drawing.Size(80, 24)
        Me.Button_STOP.TabIndex = 4
        Me.Button_STOP.Text = "Stop"
        Me.Button_STOP.UseVisualStyleBackColor = True
        '
        'Button_EXIT
        '
        Me.Button_EXIT.Location = New System.Drawing.Point(401, 161)
        Me.Button_EXIT.Name = "Button_EXIT"
        Me.Button_EXIT.Size = New System.Drawing.Size(80, 24)
        Me.Button_EXIT.TabIndex = 5
        Me.Button_EXIT.Text = "Exit"
        Me.Button_EXIT.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(487, 200)
        Me.Controls.Add(Me.Button_EXIT)
        Me.Controls.Add(Me.Button_STOP)
        Me.Controls.Add(Me.Button_START)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Form1"
        Me.Text = "MTSimulate"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox_MB As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBox_CPU As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBox_FAN2 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox_FAN1 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox_SRC As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_STP As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_SER As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_RSC As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_SUT As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_TP As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox_RRR As System.Windows.Forms.CheckBox
    Friend WithEvents Button_START As System.Windows.Forms.Button
    Friend WithEvents Button_STOP As System.Windows.Forms.Button
    Friend WithEvents Button_EXIT As System.Windows.Forms.Button

End Class
