using System;

namespace WDTSmp
{
    partial class WDTSmp
    {
        /// <summary>
        /// 必要なデザイナー変数です。
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        /// <summary>
        /// 使用中のリソースをすべてクリーンアップします。
        /// </summary>
        /// <param name="disposing">マネージ リソースが破棄される場合 true、破棄されない場合は false です。</param>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Windows フォーム デザイナーで生成されたコード

        /// <summary>
        /// デザイナー サポートに必要なメソッドです。このメソッドの内容を
        /// コード エディターで変更しないでください。
        /// </summary>
        private void InitializeComponent()
        {
            this.groupBox1 = new System.Windows.Forms.GroupBox();
            this.Label_Mode = new System.Windows.Forms.Label();
            this.CB_MODE = new System.Windows.Forms.ComboBox();
            this.Label_TIMEOUT = new System.Windows.Forms.Label();
            this.Frame_TIMEOUT = new System.Windows.Forms.GroupBox();
            this.label3 = new System.Windows.Forms.Label();
            this.EDIT_TIMEOUT = new System.Windows.Forms.TextBox();
            this.Frame_TICKINTVAL = new System.Windows.Forms.GroupBox();
            this.label4 = new System.Windows.Forms.Label();
            this.EDIT_TICKINT = new System.Windows.Forms.TextBox();
            this.Label_TICKINTVAL = new System.Windows.Forms.Label();
            this.Frame_TICKNUM = new System.Windows.Forms.GroupBox();
            this.label6 = new System.Windows.Forms.Label();
            this.EDIT_TICKCNT = new System.Windows.Forms.TextBox();
            this.Label_TICKNUM = new System.Windows.Forms.Label();
            this.Label_RETURN = new System.Windows.Forms.Label();
            this.EDIT_RETURN = new System.Windows.Forms.TextBox();
            this.BTN_WDTSTART = new System.Windows.Forms.Button();
            this.BTN_WDTSTOP = new System.Windows.Forms.Button();
            this.BTN_TICKSTOP = new System.Windows.Forms.Button();
            this.BTN_EXIT = new System.Windows.Forms.Button();
            this.groupBox1.SuspendLayout();
            this.Frame_TIMEOUT.SuspendLayout();
            this.Frame_TICKINTVAL.SuspendLayout();
            this.Frame_TICKNUM.SuspendLayout();
            this.SuspendLayout();
            // 
            // groupBox1
            // 
            this.groupBox1.Controls.Add(this.Label_Mode);
            this.groupBox1.Controls.Add(this.CB_MODE);
            this.groupBox1.Location = new System.Drawing.Point(12, 12);
            this.groupBox1.Name = "groupBox1";
            this.groupBox1.Size = new System.Drawing.Size(232, 70);
            this.groupBox1.TabIndex = 0;
            this.groupBox1.TabStop = false;
            this.groupBox1.Text = "Mode";
            // 
            // Label_Mode
            // 
            this.Label_Mode.AutoSize = true;
            this.Label_Mode.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this.Label_Mode.Location = new System.Drawing.Point(6, 18);
            this.Label_Mode.Name = "Label_Mode";
            this.Label_Mode.Size = new System.Drawing.Size(175, 14);
            this.Label_Mode.TabIndex = 1;
            this.Label_Mode.Text = "タイムアウト時の動作を指定します。";
            // 
            // CB_MODE
            // 
            this.CB_MODE.FormattingEnabled = true;
            this.CB_MODE.Items.AddRange(new object[] {
            "NONE",
            "WDT_POH",
            "WDT_POL",
            "WDT_RESET",
            "WDT_SCI"});
            this.CB_MODE.Location = new System.Drawing.Point(6, 38);
            this.CB_MODE.Name = "CB_MODE";
            this.CB_MODE.Size = new System.Drawing.Size(110, 20);
            this.CB_MODE.TabIndex = 1;
            // 
            // Label_TIMEOUT
            // 
            this.Label_TIMEOUT.AutoSize = true;
            this.Label_TIMEOUT.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this.Label_TIMEOUT.Location = new System.Drawing.Point(6, 18);
            this.Label_TIMEOUT.Name = "Label_TIMEOUT";
            this.Label_TIMEOUT.Size = new System.Drawing.Size(175, 14);
            this.Label_TIMEOUT.TabIndex = 1;
            this.Label_TIMEOUT.Text = "WDTのタイムアウト値を指定します。";
            // 
            // Frame_TIMEOUT
            // 
            this.Frame_TIMEOUT.Controls.Add(this.label3);
            this.Frame_TIMEOUT.Controls.Add(this.EDIT_TIMEOUT);
            this.Frame_TIMEOUT.Controls.Add(this.Label_TIMEOUT);
            this.Frame_TIMEOUT.Location = new System.Drawing.Point(12, 88);
            this.Frame_TIMEOUT.Name = "Frame_TIMEOUT";
            this.Frame_TIMEOUT.Size = new System.Drawing.Size(232, 70);
            this.Frame_TIMEOUT.TabIndex = 1;
            this.Frame_TIMEOUT.TabStop = false;
            this.Frame_TIMEOUT.Text = "タイムアウト値";
            // 
            // label3
            // 
            this.label3.AutoSize = true;
            this.label3.Location = new System.Drawing.Point(100, 47);
            this.label3.Name = "label3";
            this.label3.Size = new System.Drawing.Size(31, 12);
            this.label3.TabIndex = 2;
            this.label3.Text = "(sec)";
            // 
            // EDIT_TIMEOUT
            // 
            this.EDIT_TIMEOUT.Location = new System.Drawing.Point(6, 40);
            this.EDIT_TIMEOUT.Name = "EDIT_TIMEOUT";
            this.EDIT_TIMEOUT.Size = new System.Drawing.Size(88, 19);
            this.EDIT_TIMEOUT.TabIndex = 2;
            // 
            // Frame_TICKINTVAL
            // 
            this.Frame_TICKINTVAL.Controls.Add(this.label4);
            this.Frame_TICKINTVAL.Controls.Add(this.EDIT_TICKINT);
            this.Frame_TICKINTVAL.Controls.Add(this.Label_TICKINTVAL);
            this.Frame_TICKINTVAL.Location = new System.Drawing.Point(12, 164);
            this.Frame_TICKINTVAL.Name = "Frame_TICKINTVAL";
            this.Frame_TICKINTVAL.Size = new System.Drawing.Size(232, 70);
            this.Frame_TICKINTVAL.TabIndex = 2;
            this.Frame_TICKINTVAL.TabStop = false;
            this.Frame_TICKINTVAL.Text = "チック間隔";
            // 
            // label4
            // 
            this.label4.AutoSize = true;
            this.label4.Location = new System.Drawing.Point(100, 47);
            this.label4.Name = "label4";
            this.label4.Size = new System.Drawing.Size(28, 12);
            this.label4.TabIndex = 2;
            this.label4.Text = "(ms)";
            // 
            // EDIT_TICKINT
            // 
            this.EDIT_TICKINT.Location = new System.Drawing.Point(6, 40);
            this.EDIT_TICKINT.Name = "EDIT_TICKINT";
            this.EDIT_TICKINT.Size = new System.Drawing.Size(88, 19);
            this.EDIT_TICKINT.TabIndex = 2;
            // 
            // Label_TICKINTVAL
            // 
            this.Label_TICKINTVAL.AutoSize = true;
            this.Label_TICKINTVAL.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this.Label_TICKINTVAL.Location = new System.Drawing.Point(6, 18);
            this.Label_TICKINTVAL.Name = "Label_TICKINTVAL";
            this.Label_TICKINTVAL.Size = new System.Drawing.Size(160, 14);
            this.Label_TICKINTVAL.TabIndex = 1;
            this.Label_TICKINTVAL.Text = "タイマのクリア間隔を指定します。";
            // 
            // Frame_TICKNUM
            // 
            this.Frame_TICKNUM.Controls.Add(this.label6);
            this.Frame_TICKNUM.Controls.Add(this.EDIT_TICKCNT);
            this.Frame_TICKNUM.Controls.Add(this.Label_TICKNUM);
            this.Frame_TICKNUM.Location = new System.Drawing.Point(12, 240);
            this.Frame_TICKNUM.Name = "Frame_TICKNUM";
            this.Frame_TICKNUM.Size = new System.Drawing.Size(232, 70);
            this.Frame_TICKNUM.TabIndex = 3;
            this.Frame_TICKNUM.TabStop = false;
            this.Frame_TICKNUM.Text = "チック回数";
            // 
            // label6
            // 
            this.label6.AutoSize = true;
            this.label6.Location = new System.Drawing.Point(100, 47);
            this.label6.Name = "label6";
            this.label6.Size = new System.Drawing.Size(41, 12);
            this.label6.TabIndex = 2;
            this.label6.Text = "(times)";
            // 
            // EDIT_TICKCNT
            // 
            this.EDIT_TICKCNT.Location = new System.Drawing.Point(6, 40);
            this.EDIT_TICKCNT.Name = "EDIT_TICKCNT";
            this.EDIT_TICKCNT.Size = new System.Drawing.Size(88, 19);
            this.EDIT_TICKCNT.TabIndex = 2;
            // 
            // Label_TICKNUM
            // 
            this.Label_TICKNUM.AutoSize = true;
            this.Label_TICKNUM.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D;
            this.Label_TICKNUM.Location = new System.Drawing.Point(6, 18);
            this.Label_TICKNUM.Name = "Label_TICKNUM";
            this.Label_TICKNUM.Size = new System.Drawing.Size(184, 14);
            this.Label_TICKNUM.TabIndex = 1;
            this.Label_TICKNUM.Text = "タイマのクリア上限回数を指定します。";
            // 
            // Label_RETURN
            // 
            this.Label_RETURN.AutoSize = true;
            this.Label_RETURN.Location = new System.Drawing.Point(10, 322);
            this.Label_RETURN.Name = "Label_RETURN";
            this.Label_RETURN.Size = new System.Drawing.Size(88, 12);
            this.Label_RETURN.TabIndex = 9;
            this.Label_RETURN.Text = "戻り値/メッセージ";
            // 
            // EDIT_RETURN
            // 
            this.EDIT_RETURN.Location = new System.Drawing.Point(12, 341);
            this.EDIT_RETURN.Multiline = true;
            this.EDIT_RETURN.Name = "EDIT_RETURN";
            this.EDIT_RETURN.Size = new System.Drawing.Size(232, 97);
            this.EDIT_RETURN.TabIndex = 10;
            // 
            // BTN_WDTSTART
            // 
            this.BTN_WDTSTART.Location = new System.Drawing.Point(256, 340);
            this.BTN_WDTSTART.Name = "BTN_WDTSTART";
            this.BTN_WDTSTART.Size = new System.Drawing.Size(88, 20);
            this.BTN_WDTSTART.TabIndex = 11;
            this.BTN_WDTSTART.Text = "WDT開始";
            this.BTN_WDTSTART.UseVisualStyleBackColor = true;
            this.BTN_WDTSTART.Click += new System.EventHandler(this.BTN_WDTSTART_Click);
            // 
            // BTN_WDTSTOP
            // 
            this.BTN_WDTSTOP.Location = new System.Drawing.Point(256, 366);
            this.BTN_WDTSTOP.Name = "BTN_WDTSTOP";
            this.BTN_WDTSTOP.Size = new System.Drawing.Size(88, 20);
            this.BTN_WDTSTOP.TabIndex = 12;
            this.BTN_WDTSTOP.Text = "WDT停止";
            this.BTN_WDTSTOP.UseVisualStyleBackColor = true;
            this.BTN_WDTSTOP.Click += new System.EventHandler(this.BTN_WDTSTOP_Click);
            // 
            // BTN_TICKSTOP
            // 
            this.BTN_TICKSTOP.Location = new System.Drawing.Point(256, 392);
            this.BTN_TICKSTOP.Name = "BTN_TICKSTOP";
            this.BTN_TICKSTOP.Size = new System.Drawing.Size(88, 20);
            this.BTN_TICKSTOP.TabIndex = 13;
            this.BTN_TICKSTOP.Text = "チック停止";
            this.BTN_TICKSTOP.UseVisualStyleBackColor = true;
            this.BTN_TICKSTOP.Click += new System.EventHandler(this.BTN_TICKSTOP_Click);
            // 
            // BTN_EXIT
            // 
            this.BTN_EXIT.Location = new System.Drawing.Point(256, 418);
            this.BTN_EXIT.Name = "BTN_EXIT";
            this.BTN_EXIT.Size = new System.Drawing.Size(88, 20);
            this.BTN_EXIT.TabIndex = 14;
            this.BTN_EXIT.Text = "終了";
            this.BTN_EXIT.UseVisualStyleBackColor = true;
            this.BTN_EXIT.Click += new System.EventHandler(this.BTN_EXIT_Click);
            // 
            // WDTSmp
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 12F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(356, 450);
            this.Controls.Add(this.BTN_EXIT);
            this.Controls.Add(this.BTN_TICKSTOP);
            this.Controls.Add(this.BTN_WDTSTOP);
            this.Controls.Add(this.BTN_WDTSTART);
            this.Controls.Add(this.EDIT_RETURN);
            this.Controls.Add(this.Label_RETURN);
            this.Controls.Add(this.Frame_TICKNUM);
            this.Controls.Add(this.Frame_TICKINTVAL);
            this.Controls.Add(this.Frame_TIMEOUT);
            this.Controls.Add(this.groupBox1);
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "WDTSmp";
            this.Text = "WDT Sample";
            this.groupBox1.ResumeLayout(false);
            this.groupBox1.PerformLayout();
            this.Frame_TIMEOUT.ResumeLayout(false);
            this.Frame_TIMEOUT.PerformLayout();
            this.Frame_TICKINTVAL.ResumeLayout(false);
            this.Frame_TICKINTVAL.PerformLayout();
            this.Frame_TICKNUM.ResumeLayout(false);
            this.Frame_TICKNUM.PerformLayout();
            this.ResumeLayout(false);
            this.PerformLayout();

        }
        #endregion

        private System.Windows.Forms.GroupBox groupBox1;
        private System.Windows.Forms.Label Label_Mode;
        private System.Windows.Forms.ComboBox CB_MODE;
        private System.Windows.Forms.Label Label_TIMEOUT;
        private System.Windows.Forms.GroupBox Frame_TIMEOUT;
        private System.Windows.Forms.Label label3;
        private System.Windows.Forms.TextBox EDIT_TIMEOUT;
        private System.Windows.Forms.GroupBox Frame_TICKINTVAL;
        private System.Windows.Forms.Label label4;
        private System.Windows.Forms.TextBox EDIT_TICKINT;
        private System.Windows.Forms.Label Label_TICKINTVAL;
        private System.Windows.Forms.GroupBox Frame_TICKNUM;
        private System.Windows.Forms.Label label6;
        private System.Windows.Forms.TextBox EDIT_TICKCNT;
        private System.Windows.Forms.Label Label_TICKNUM;
        private System.Windows.Forms.Label Label_RETURN;
        private System.Windows.Forms.TextBox EDIT_RETURN;
        private System.Windows.Forms.Button BTN_WDTSTART;
        private System.Windows.Forms.Button BTN_WDTSTOP;
        private System.Windows.Forms.Button BTN_TICKSTOP;
        private System.Windows.Forms.Button BTN_EXIT;
    }
}
