#pragma warning disable 1591

namespace Breaker
{
    partial class TimerForm
    {
        /// <summary>
        /// Required designer variable.
        /// </summary>
        private System.ComponentModel.IContainer components = null;

        /// <summary>
        /// Clean up any resources being used.
        /// </summary>
        /// <param name="disposing">true if managed resources should be disposed; otherwise, false.</param>
        protected override void Dispose(bool disposing)
        {
            if (disposing && (components != null))
            {
                components.Dispose();
            }
            base.Dispose(disposing);
        }

        #region Windows Form Designer generated code

        /// <summary>
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            this.components = new System.ComponentModel.Container();
            System.ComponentModel.ComponentResourceManager resources = new System.ComponentModel.ComponentResourceManager(typeof(TimerForm));
            this.TimerLabel = new System.Windows.Forms.Label();
            this.InfoLabel = new System.Windows.Forms.Label();
            this.panel1 = new System.Windows.Forms.Panel();
            this.link_TimerControl = new System.Windows.Forms.LinkLabel();
            this.LoopsLabel = new System.Windows.Forms.Label();
            this.label_loopsLeft = new System.Windows.Forms.Label();
            this.CTime = new System.Windows.Forms.Timer(this.components);
            this.MainTimer = new System.Windows.Forms.Timer(this.components);
            this.PauseTimer = new System.Windows.Forms.Timer(this.components);
            this.panel1.SuspendLayout();
            this.SuspendLayout();
            // 
            // TimerLabel
            // 
            this.TimerLabel.AutoSize = true;
            this.TimerLabel.Font = new System.Drawing.Font("Segoe UI", 27.75F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.TimerLabel.ForeColor = System.Drawing.Color.FromArgb(((int)(((byte)(37)))), ((int)(((byte)(37)))), ((int)(((byte)(37)))));
            this.TimerLabel.Location = new System.Drawing.Point(2, 7);
            this.TimerLabel.Name = "TimerLabel";
            this.TimerLabel.Size = new System.Drawing.Size(176, 50);
            this.TimerLabel.TabIndex = 5;
            this.TimerLabel.Text = "Timer Off";
            this.TimerLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft;
            // 
            // InfoLabel
            // 
            this.InfoLabel.AutoSize = true;
            this.InfoLabel.BackColor = System.Drawing.Color.Transparent;
            this.InfoLabel.ForeColor = System.Drawing.Color.Gray;
            this.InfoLabel.Location = new System.Drawing.Point(8, 57);
            this.InfoLabel.Name = "InfoLabel";
            this.InfoLabel.Size = new System.Drawing.Size(176, 13);
            this.InfoLabel.TabIndex = 0;
            this.InfoLabel.Text = "Turn on timer from main window";
            // 
            // panel1
            // 
            this.panel1.BackgroundImage = global::Breaker.Properties.Resources.System_Tray_Bottom;
            this.panel1.Controls.Add(this.link_TimerControl);
            this.panel1.Controls.Add(this.LoopsLabel);
            this.panel1.Controls.Add(this.label_loopsLeft);
            this.panel1.Dock = System.Windows.Forms.DockStyle.Bottom;
            this.panel1.Location = new System.Drawing.Point(0, 63);
            this.panel1.Name = "panel1";
            this.panel1.Padding = new System.Windows.Forms.Padding(5, 13, 5, 0);
            this.panel1.Size = new System.Drawing.Size(346, 40);
            this.panel1.TabIndex = 7;
            // 
            // link_TimerControl
            // 
            this.link_TimerControl.AutoSize = true;
            this.link_TimerControl.BackColor = System.Drawing.Color.Transparent;
            this.link_TimerControl.Dock = System.Windows.Forms.DockStyle.Right;
            this.link_TimerControl.Enabled = false;
            this.link_TimerControl.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft;
            this.link_TimerControl.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline;
            this.link_TimerControl.LinkColor = System.Drawing.Color.FromArgb(((int)(((byte)(0)))), ((int)(((byte)(102)))), ((int)(((byte)(204)))));
            this.link_TimerControl.Location = new System.Drawing.Point(287, 13);
            this.link_TimerControl.MinimumSize = new System.Drawing.Size(0, 16);
            this.link_TimerControl.Name = "link_TimerControl";
            this.link_TimerControl.Size = new System.Drawing.Size(54, 16);
            this.link_TimerControl.TabIndex = 49;
            this.link_TimerControl.TabStop = true;
            this.link_TimerControl.Text = "Timer Off";
            this.link_TimerControl.TextAlign = System.Drawing.ContentAlignment.MiddleRight;
            this.link_TimerControl.LinkClicked += new System.Windows.Forms.LinkLabelLinkClickedEventHandler(this.link_TimerControl_LinkClicked);
            // 
            // LoopsLabel
            // 
            this.LoopsLabel.AutoSize = true;
            this.LoopsLabel.BackColor = System.Drawing.Color.Transparent;
            this.LoopsLabel.Dock = System.Windows.Forms.DockStyle.Left;
            this.LoopsLabel.Location = new System.Drawing.Point(67, 13);
            this.LoopsLabel.Name = "LoopsLabel";
            this.LoopsLabel.Size = new System.Drawing.Size(23, 13);
            this.LoopsLabel.TabIndex = 0;
            this.LoopsLabel.Text = "0/0";
            // 
            // label_loopsLeft
            // 
            this.label_loopsLeft.AutoSize = true;
            this.label_loopsLeft.BackColor = System.Drawing.Color.Transparent;
            this.label_loopsLeft.Dock = System.Windows.Forms.DockStyle.Left;
            this.label_loopsLeft.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
            this.label_loopsLeft.Location = new System.Drawing.Point(5, 13);
            this.label_loopsLeft.Name = "label_loopsLeft";
            this.label_loopsLeft.Size = new System.Drawing.Size(62, 13);
            this.label_loopsLeft.TabIndex = 0;
            this.label_loopsLeft.Text = "Loops left:";
            // 
            // CTime
            // 
            this.CTime.Interval = 3000;
            this.CTime.Tick += new System.EventHandler(this.CTime_Tick);
            // 
            // MainTimer
            // 
            this.MainTimer.Interval = 1000;
            this.MainTimer.Tick += new System.EventHandler(this.MainTimer_Tick);
            // 
            // PauseTimer
            // 
            this.PauseTimer.Interval = 1000;
            this.PauseTimer.Tick += new System.EventHandler(this.PauseTimer_Tick);
            // 
            // TimerForm
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.White;
            this.ClientSize = new System.Drawing.Size(346, 103);
            this.Controls.Add(this.panel1);
            this.Controls.Add(this.InfoLabel);
            this.Controls.Add(this.TimerLabel);
            this.Font = new System.Drawing.Font("Segoe UI", 8.25F);
            this.Icon = ((System.Drawing.Icon)(resources.GetObject("$this.Icon")));
            this.MaximumSize = new System.Drawing.Size(362, 141);
            this.MinimumSize = new System.Drawing.Size(362, 141);
            this.Name = "TimerForm";
            this.ShowIcon = false;
            this.ShowInTaskbar = false;
            this.StartPosition = System.Windows.Forms.FormStartPosition.Manual;
            this.VisibleChanged += new System.EventHandler(this.TimerForm_VisibleChanged);
            this.MouseEnter += new System.EventHandler(this.TimerForm_MouseEnter);
            this.MouseLeave += new System.EventHandler(this.TimerForm_MouseLeave);
            this.panel1.ResumeLayout(false);
            this.panel1.PerformLayout();
            this.ResumeLayout(false);
            this.PerformLayout();

        }

        #endregion

        private System.Windows.Forms.Label TimerLabel;
        private System.Windows.Forms.Panel panel1;
        private System.Windows.Forms.Label LoopsLabel;
        private System.Windows.Forms.Label InfoLabel;
        private System.Windows.Forms.Label label_loopsLeft;
        private System.Windows.Forms.Timer CTime;
        public System.Windows.Forms.Timer MainTimer;
        public System.Windows.Forms.LinkLabel link_TimerControl;
        public System.Windows.Forms.Timer PauseTimer;
    }
}
