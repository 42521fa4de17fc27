Namespace WDTSmp
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class form1
#Region "Windows フォーム デザイナで生成されたコード "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'この呼び出しは Windows フォーム デザイナで必要です。
		InitializeComponent()
	End Sub
	'Form は dispose をオーバーライドしてコンポーネント一覧をクリーンアップします。
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Windows フォーム デザイナで必要です。
	Private components As System.ComponentModel.IContainer
	Public ToolTip1 As System.Windows.Forms.ToolTip
	Public WithEvents COMBO_MODE As System.Windows.Forms.ComboBox
	Public WithEvents Label9 As System.Windows.Forms.Label
	Public WithEvents Frame3 As System.Windows.Forms.GroupBox
	Public WithEvents EDIT_RETURN As System.Windows.Forms.TextBox
	Public WithEvents BTN_EXIT As System.Windows.Forms.Button
	Public WithEvents BTN_TICKSTOP As System.Windows.Forms.Button
	Public WithEvents BTN_WDTSTOP As System.Windows.Forms.Button
	Public WithEvents BTN_WDTSTART As System.Windows.Forms.Button
	Public WithEvents EDIT_TICKCNT As System.Windows.Forms.TextBox
	Public WithEvents Label5 As System.Windows.Forms.Label
	Public WithEvents Label3 As System.Windows.Forms.Label
	Public WithEvents Frame2 As System.Windows.Forms.GroupBox
	Public WithEvents EDIT_TICKINT As System.Windows.Forms.TextBox
	Public WithEvents Label4 As System.Windows.Forms.Label
	Public WithEvents Label2 As System.Windows.Forms.Label
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
	Public WithEvents EDIT_TIMEOUT As System.Windows.Forms.TextBox
	Public WithEvents Label7 As System.Windows.Forms.Label
	Public WithEvents Label1 As System.Windows.Forms.Label
	Public WithEvents Frame_TIMEOUT As System.Windows.Forms.GroupBox
	Public WithEvents Label6 As System.Windows.Forms.Label
	'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container()
		Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
		Me.Frame3 = New System.Windows.Forms.GroupBox
		Me.COMBO_MODE = New System.Windows.Forms.ComboBox
		Me.Label9 = New System.Windows.Forms.Label
		Me.EDIT_RETURN = New System.Windows.Forms.TextBox
		Me.BTN_EXIT = New System.Windows.Forms.Button
		Me.BTN_TICKSTOP = New System.Windows.Forms.Button
		Me.BTN_WDTSTOP = New System.Windows.Forms.Button
		Me.BTN_WDTSTART = New System.Windows.Forms.Button
		Me.Frame2 = New System.Windows.Forms.GroupBox
		Me.EDIT_TICKCNT = New System.Windows.Forms.TextBox
		Me.Label5 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Frame1 = New System.Windows.Forms.GroupBox
		Me.EDIT_TICKINT = New System.Windows.Forms.TextBox
		Me.Label4 = New System.Windows.Forms.Label
		Me.Label2 = New System.Windows.Forms.Label
		Me.Frame_TIMEOUT = New System.Windows.Forms.GroupBox
		Me.EDIT_TIMEOUT = New System.Windows.Forms.TextBox
		Me.Label7 = New System.Windows.Forms.Label
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.Frame3.SuspendLayout()
		Me.Frame2.SuspendLayout()
		Me.Frame1.SuspendLayout()
		Me.Frame_TIMEOUT.SuspendLayout()
		Me.SuspendLayout()
		Me.Frame3.BackColor = System.Drawing.SystemColors.Control
		Me.Frame3.Controls.Add(COMBO_MODE)
		Me.Frame3.Controls.Add(Label9)
		Me.Frame3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Frame3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame3.Location = New System.Drawing.Point(24, 24)
		Me.Frame3.Name = "Frame3"
		Me.Frame3.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame3.Size = New System.Drawing.Size(289, 89)
		Me.Frame3.TabIndex = 18
		Me.Frame3.TabStop = False
		Me.Frame3.Text = "Mode"
		Me.COMBO_MODE.BackColor = System.Drawing.SystemColors.Window
		Me.COMBO_MODE.Cursor = System.Windows.Forms.Cursors.Default
		Me.COMBO_MODE.ForeColor = System.Drawing.SystemColors.WindowText
		Me.COMBO_MODE.Location = New System.Drawing.Point(24, 56)
		Me.COMBO_MODE.Name = "COMBO_MODE"
		Me.COMBO_MODE.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.COMBO_MODE.Size = New System.Drawing.Size(185, 21)
		Me.COMBO_MODE.TabIndex = 20
		Me.Label9.BackColor = System.Drawing.SystemColors.Control
		Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label9.Location = New System.Drawing.Point(24, 24)
		Me.Label9.Name = "Label9"
		Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label9.Size = New System.Drawing.Size(241, 17)
		Me.Label9.TabIndex = 19
		Me.Label9.Text = "タイムアウト時の動作を指定します。"
		Me.Label9.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.EDIT_RETURN.AcceptsReturn = True
		Me.EDIT_RETURN.BackColor = System.Drawing.SystemColors.Window
		Me.EDIT_RETURN.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.EDIT_RETURN.ForeColor = System.Drawing.SystemColors.WindowText
		Me.EDIT_RETURN.Location = New System.Drawing.Point(24, 456)
		Me.EDIT_RETURN.MaxLength = 0
		Me.EDIT_RETURN.Multiline = True
		Me.EDIT_RETURN.Name = "EDIT_RETURN"
		Me.EDIT_RETURN.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EDIT_RETURN.Size = New System.Drawing.Size(289, 57)
		Me.EDIT_RETURN.TabIndex = 15
		Me.BTN_EXIT.BackColor = System.Drawing.SystemColors.Control
		Me.BTN_EXIT.Cursor = System.Windows.Forms.Cursors.Default
		Me.BTN_EXIT.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.BTN_EXIT.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BTN_EXIT.Location = New System.Drawing.Point(328, 472)
		Me.BTN_EXIT.Name = "BTN_EXIT"
		Me.BTN_EXIT.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BTN_EXIT.Size = New System.Drawing.Size(94, 25)
		Me.BTN_EXIT.TabIndex = 14
		Me.BTN_EXIT.Text = "終了"
		Me.BTN_EXIT.UseVisualStyleBackColor = False
		Me.BTN_TICKSTOP.BackColor = System.Drawing.SystemColors.Control
		Me.BTN_TICKSTOP.Cursor = System.Windows.Forms.Cursors.Default
		Me.BTN_TICKSTOP.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.BTN_TICKSTOP.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BTN_TICKSTOP.Location = New System.Drawing.Point(328, 432)
		Me.BTN_TICKSTOP.Name = "BTN_TICKSTOP"
		Me.BTN_TICKSTOP.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BTN_TICKSTOP.Size = New System.Drawing.Size(94, 25)
		Me.BTN_TICKSTOP.TabIndex = 13
		Me.BTN_TICKSTOP.Text = "チック停止"
		Me.BTN_TICKSTOP.UseVisualStyleBackColor = False
		Me.BTN_WDTSTOP.BackColor = System.Drawing.SystemColors.Control
		Me.BTN_WDTSTOP.Cursor = System.Windows.Forms.Cursors.Default
		Me.BTN_WDTSTOP.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.BTN_WDTSTOP.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BTN_WDTSTOP.Location = New System.Drawing.Point(328, 392)
		Me.BTN_WDTSTOP.Name = "BTN_WDTSTOP"
		Me.BTN_WDTSTOP.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BTN_WDTSTOP.Size = New System.Drawing.Size(94, 25)
		Me.BTN_WDTSTOP.TabIndex = 12
		Me.BTN_WDTSTOP.Text = "WDT停止"
		Me.BTN_WDTSTOP.UseVisualStyleBackColor = False
		Me.BTN_WDTSTART.BackColor = System.Drawing.SystemColors.Control
		Me.BTN_WDTSTART.Cursor = System.Windows.Forms.Cursors.Default
		Me.BTN_WDTSTART.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.BTN_WDTSTART.ForeColor = System.Drawing.SystemColors.ControlText
		Me.BTN_WDTSTART.Location = New System.Drawing.Point(328, 352)
		Me.BTN_WDTSTART.Name = "BTN_WDTSTART"
		Me.BTN_WDTSTART.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.BTN_WDTSTART.Size = New System.Drawing.Size(94, 25)
		Me.BTN_WDTSTART.TabIndex = 11
		Me.BTN_WDTSTART.Text = "WDT開始"
		Me.BTN_WDTSTART.UseVisualStyleBackColor = False
		Me.Frame2.BackColor = System.Drawing.SystemColors.Control
		Me.Frame2.Controls.Add(EDIT_TICKCNT)
		Me.Frame2.Controls.Add(Label5)
		Me.Frame2.Controls.Add(Label3)
		Me.Frame2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Frame2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame2.Location = New System.Drawing.Point(24, 336)
		Me.Frame2.Name = "Frame2"
		Me.Frame2.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame2.Size = New System.Drawing.Size(289, 89)
		Me.Frame2.TabIndex = 6
		Me.Frame2.TabStop = False
		Me.Frame2.Text = "チック回数"
		Me.EDIT_TICKCNT.AcceptsReturn = True
		Me.EDIT_TICKCNT.BackColor = System.Drawing.SystemColors.Window
		Me.EDIT_TICKCNT.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.EDIT_TICKCNT.ForeColor = System.Drawing.SystemColors.WindowText
		Me.EDIT_TICKCNT.Location = New System.Drawing.Point(24, 56)
		Me.EDIT_TICKCNT.MaxLength = 0
		Me.EDIT_TICKCNT.Name = "EDIT_TICKCNT"
		Me.EDIT_TICKCNT.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EDIT_TICKCNT.Size = New System.Drawing.Size(81, 18)
		Me.EDIT_TICKCNT.TabIndex = 7
		Me.Label5.BackColor = System.Drawing.SystemColors.Control
		Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label5.Location = New System.Drawing.Point(112, 61)
		Me.Label5.Name = "Label5"
		Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label5.Size = New System.Drawing.Size(73, 25)
		Me.Label5.TabIndex = 10
		Me.Label5.Text = "(times)"
		Me.Label3.BackColor = System.Drawing.SystemColors.Control
		Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label3.Location = New System.Drawing.Point(24, 24)
		Me.Label3.Name = "Label3"
		Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label3.Size = New System.Drawing.Size(241, 17)
		Me.Label3.TabIndex = 8
		Me.Label3.Text = "クリア信号の発行上限回数を指定します"
		Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Frame1.BackColor = System.Drawing.SystemColors.Control
		Me.Frame1.Controls.Add(EDIT_TICKINT)
		Me.Frame1.Controls.Add(Label4)
		Me.Frame1.Controls.Add(Label2)
		Me.Frame1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Frame1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame1.Location = New System.Drawing.Point(24, 232)
		Me.Frame1.Name = "Frame1"
		Me.Frame1.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame1.Size = New System.Drawing.Size(289, 89)
		Me.Frame1.TabIndex = 3
		Me.Frame1.TabStop = False
		Me.Frame1.Text = "チック間隔"
		Me.EDIT_TICKINT.AcceptsReturn = True
		Me.EDIT_TICKINT.BackColor = System.Drawing.SystemColors.Window
		Me.EDIT_TICKINT.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.EDIT_TICKINT.ForeColor = System.Drawing.SystemColors.WindowText
		Me.EDIT_TICKINT.Location = New System.Drawing.Point(24, 56)
		Me.EDIT_TICKINT.MaxLength = 0
		Me.EDIT_TICKINT.Name = "EDIT_TICKINT"
		Me.EDIT_TICKINT.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EDIT_TICKINT.Size = New System.Drawing.Size(81, 18)
		Me.EDIT_TICKINT.TabIndex = 4
		Me.Label4.BackColor = System.Drawing.SystemColors.Control
		Me.Label4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label4.Location = New System.Drawing.Point(112, 64)
		Me.Label4.Name = "Label4"
		Me.Label4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label4.Size = New System.Drawing.Size(33, 17)
		Me.Label4.TabIndex = 9
		Me.Label4.Text = "(ms)"
		Me.Label2.BackColor = System.Drawing.SystemColors.Control
		Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label2.Location = New System.Drawing.Point(24, 24)
		Me.Label2.Name = "Label2"
		Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label2.Size = New System.Drawing.Size(241, 17)
		Me.Label2.TabIndex = 5
		Me.Label2.Text = "クリア信号の発行間隔を指定します"
		Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Frame_TIMEOUT.BackColor = System.Drawing.SystemColors.Control
		Me.Frame_TIMEOUT.Controls.Add(EDIT_TIMEOUT)
		Me.Frame_TIMEOUT.Controls.Add(Label7)
		Me.Frame_TIMEOUT.Controls.Add(Label1)
		Me.Frame_TIMEOUT.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Frame_TIMEOUT.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Frame_TIMEOUT.Location = New System.Drawing.Point(24, 128)
		Me.Frame_TIMEOUT.Name = "Frame_TIMEOUT"
		Me.Frame_TIMEOUT.Padding = New System.Windows.Forms.Padding(0)
		Me.Frame_TIMEOUT.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Frame_TIMEOUT.Size = New System.Drawing.Size(289, 89)
		Me.Frame_TIMEOUT.TabIndex = 0
		Me.Frame_TIMEOUT.TabStop = False
		Me.Frame_TIMEOUT.Text = "タイムアウト値"
		Me.EDIT_TIMEOUT.AcceptsReturn = True
		Me.EDIT_TIMEOUT.BackColor = System.Drawing.SystemColors.Window
		Me.EDIT_TIMEOUT.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.EDIT_TIMEOUT.ForeColor = System.Drawing.SystemColors.WindowText
		Me.EDIT_TIMEOUT.Location = New System.Drawing.Point(24, 56)
		Me.EDIT_TIMEOUT.MaxLength = 0
		Me.EDIT_TIMEOUT.Name = "EDIT_TIMEOUT"
		Me.EDIT_TIMEOUT.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.EDIT_TIMEOUT.Size = New System.Drawing.Size(81, 18)
		Me.EDIT_TIMEOUT.TabIndex = 2
		Me.Label7.BackColor = System.Drawing.SystemColors.Control
		Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label7.Location = New System.Drawing.Point(112, 64)
		Me.Label7.Name = "Label7"
		Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label7.Size = New System.Drawing.Size(49, 17)
		Me.Label7.TabIndex = 17
		Me.Label7.Text = "(sec)"
		Me.Label1.BackColor = System.Drawing.SystemColors.Control
		Me.Label1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label1.Location = New System.Drawing.Point(24, 24)
		Me.Label1.Name = "Label1"
		Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label1.Size = New System.Drawing.Size(241, 17)
		Me.Label1.TabIndex = 1
		Me.Label1.Text = "WDTのタイムアウト値を指定します"
		Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.Label6.BackColor = System.Drawing.SystemColors.Control
		Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label6.Location = New System.Drawing.Point(24, 432)
		Me.Label6.Name = "Label6"
		Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label6.Size = New System.Drawing.Size(89, 17)
		Me.Label6.TabIndex = 16
		Me.Label6.Text = "戻り値"
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(434, 520)
		Me.Controls.Add(Frame3)
		Me.Controls.Add(EDIT_RETURN)
		Me.Controls.Add(BTN_EXIT)
		Me.Controls.Add(BTN_TICKSTOP)
		Me.Controls.Add(BTN_WDTSTOP)
		Me.Controls.Add(BTN_WDTSTART)
		Me.Controls.Add(Frame2)
		Me.Controls.Add(Frame1)
		Me.Controls.Add(Frame_TIMEOUT)
		Me.Controls.Add(Label6)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Location = New System.Drawing.Point(4, 30)
		Me.Name = "form1"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Text = "WDT Sample"
		Me.Frame3.ResumeLayout(False)
		Me.Frame2.ResumeLayout(False)
		Me.Frame1.ResumeLayout(False)
		Me.Frame_TIMEOUT.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
End Namespace
