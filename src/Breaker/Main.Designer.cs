#pragma warning disable 1591

namespace Breaker
{
    partial class Main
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
            this.groupBox_SetUp = new System.Windows.Forms.GroupBox();
            this.label_Work = new System.Windows.Forms.Label();
            this.numericUpDown_WorkH = new System.Windows.Forms.NumericUpDown();
            this.numericUpDown_WorkM = new System.Windows.Forms.NumericUpDown();
            this.label_Break = new System.Windows.Forms.Label();
            this.numericUpDown_BreakH = new System.Windows.Forms.NumericUpDown();
            this.numericUpDown_BreakM = new System.Windows.Forms.NumericUpDown();
            this.label_Loops = new System.Windows.Forms.Label();
            this.numericUpDown_Loops = new System.Windows.Forms.NumericUpDown();
            this.checkBox_SkipLast = new System.Windows.Forms.CheckBox();
            this.button_Start = new System.Windows.Forms.Button();
            this.checkBox_PatternMode = new System.Windows.Forms.CheckBox();
            this.dataGridView_Pattern = new System.Windows.Forms.DataGridView();
            this.Column_WorkH = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.Column_WorkM = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.Column_BreakH = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.Column_BreakM = new System.Windows.Forms.DataGridViewTextBoxColumn();
            this.button_SavePattern = new System.Windows.Forms.Button();
            this.label_Load = new System.Windows.Forms.Label();
            this.comboBox_Patterns = new System.Windows.Forms.ComboBox();
            this.groupBox_PopUp = new System.Windows.Forms.GroupBox();
            this.label_Position = new System.Windows.Forms.Label();
            this.comboBox_Position = new System.Windows.Forms.ComboBox();
            this.label_Opacity = new System.Windows.Forms.Label();
            this.numericUpDown_Opacity = new System.Windows.Forms.NumericUpDown();
            this.checkBox_KeepPopUp = new System.Windows.Forms.CheckBox();
            this.label_PauseStats = new System.Windows.Forms.Label();
            this.button_Stop = new System.Windows.Forms.Button();
            this.notifyIcon = new System.Windows.Forms.NotifyIcon(this.components);
            this.groupBox_SetUp.SuspendLayout();
            this.groupBox_PopUp.SuspendLayout();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDown_WorkH)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDown_WorkM)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDown_BreakH)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDown_BreakM)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDown_Loops)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.dataGridView_Pattern)).BeginInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDown_Opacity)).BeginInit();
            this.SuspendLayout();
            // 
            // groupBox_SetUp
            // 
            this.groupBox_SetUp.Controls.Add(this.comboBox_Patterns);
            this.groupBox_SetUp.Controls.Add(this.label_Load);
            this.groupBox_SetUp.Controls.Add(this.button_SavePattern);
            this.groupBox_SetUp.Controls.Add(this.dataGridView_Pattern);
            this.groupBox_SetUp.Controls.Add(this.checkBox_PatternMode);
            this.groupBox_SetUp.Controls.Add(this.button_Start);
            this.groupBox_SetUp.Controls.Add(this.checkBox_SkipLast);
            this.groupBox_SetUp.Controls.Add(this.numericUpDown_Loops);
            this.groupBox_SetUp.Controls.Add(this.label_Loops);
            this.groupBox_SetUp.Controls.Add(this.numericUpDown_BreakM);
            this.groupBox_SetUp.Controls.Add(this.numericUpDown_BreakH);
            this.groupBox_SetUp.Controls.Add(this.label_Break);
            this.groupBox_SetUp.Controls.Add(this.numericUpDown_WorkM);
            this.groupBox_SetUp.Controls.Add(this.numericUpDown_WorkH);
            this.groupBox_SetUp.Controls.Add(this.label_Work);
            this.groupBox_SetUp.Location = new System.Drawing.Point(12, 12);
            this.groupBox_SetUp.Name = "groupBox_SetUp";
            this.groupBox_SetUp.Size = new System.Drawing.Size(336, 296);
            this.groupBox_SetUp.TabIndex = 0;
            this.groupBox_SetUp.TabStop = false;
            this.groupBox_SetUp.Text = "Timer";
            // 
            // label_Work
            // 
            this.label_Work.AutoSize = true;
            this.label_Work.Location = new System.Drawing.Point(12, 26);
            this.label_Work.Name = "label_Work";
            this.label_Work.Text = "Work (h : m):";
            // 
            // numericUpDown_WorkH
            // 
            this.numericUpDown_WorkH.Location = new System.Drawing.Point(110, 22);
            this.numericUpDown_WorkH.Maximum = new decimal(new int[] { 23, 0, 0, 0 });
            this.numericUpDown_WorkH.Name = "numericUpDown_WorkH";
            this.numericUpDown_WorkH.Size = new System.Drawing.Size(50, 22);
            this.numericUpDown_WorkH.Value = new decimal(new int[] { 0, 0, 0, 0 });
            // 
            // numericUpDown_WorkM
            // 
            this.numericUpDown_WorkM.Location = new System.Drawing.Point(170, 22);
            this.numericUpDown_WorkM.Maximum = new decimal(new int[] { 59, 0, 0, 0 });
            this.numericUpDown_WorkM.Name = "numericUpDown_WorkM";
            this.numericUpDown_WorkM.Size = new System.Drawing.Size(50, 22);
            this.numericUpDown_WorkM.Value = new decimal(new int[] { 25, 0, 0, 0 });
            // 
            // label_Break
            // 
            this.label_Break.AutoSize = true;
            this.label_Break.Location = new System.Drawing.Point(12, 54);
            this.label_Break.Name = "label_Break";
            this.label_Break.Text = "Break (h : m):";
            // 
            // numericUpDown_BreakH
            // 
            this.numericUpDown_BreakH.Location = new System.Drawing.Point(110, 50);
            this.numericUpDown_BreakH.Maximum = new decimal(new int[] { 23, 0, 0, 0 });
            this.numericUpDown_BreakH.Name = "numericUpDown_BreakH";
            this.numericUpDown_BreakH.Size = new System.Drawing.Size(50, 22);
            this.numericUpDown_BreakH.Value = new decimal(new int[] { 0, 0, 0, 0 });
            // 
            // numericUpDown_BreakM
            // 
            this.numericUpDown_BreakM.Location = new System.Drawing.Point(170, 50);
            this.numericUpDown_BreakM.Maximum = new decimal(new int[] { 59, 0, 0, 0 });
            this.numericUpDown_BreakM.Name = "numericUpDown_BreakM";
            this.numericUpDown_BreakM.Size = new System.Drawing.Size(50, 22);
            this.numericUpDown_BreakM.Value = new decimal(new int[] { 5, 0, 0, 0 });
            // 
            // label_Loops
            // 
            this.label_Loops.AutoSize = true;
            this.label_Loops.Location = new System.Drawing.Point(12, 82);
            this.label_Loops.Name = "label_Loops";
            this.label_Loops.Text = "Loops:";
            // 
            // numericUpDown_Loops
            // 
            this.numericUpDown_Loops.Location = new System.Drawing.Point(110, 78);
            this.numericUpDown_Loops.Maximum = new decimal(new int[] { 99, 0, 0, 0 });
            this.numericUpDown_Loops.Minimum = new decimal(new int[] { 1, 0, 0, 0 });
            this.numericUpDown_Loops.Name = "numericUpDown_Loops";
            this.numericUpDown_Loops.Size = new System.Drawing.Size(50, 22);
            this.numericUpDown_Loops.Value = new decimal(new int[] { 4, 0, 0, 0 });
            // 
            // checkBox_SkipLast
            // 
            this.checkBox_SkipLast.AutoSize = true;
            this.checkBox_SkipLast.Location = new System.Drawing.Point(12, 106);
            this.checkBox_SkipLast.Name = "checkBox_SkipLast";
            this.checkBox_SkipLast.Text = "Skip last break";
            this.checkBox_SkipLast.UseVisualStyleBackColor = true;
            // 
            // button_Start
            // 
            this.button_Start.Location = new System.Drawing.Point(249, 104);
            this.button_Start.Name = "button_Start";
            this.button_Start.Size = new System.Drawing.Size(75, 23);
            this.button_Start.Text = "Start";
            this.button_Start.UseVisualStyleBackColor = true;
            this.button_Start.Click += new System.EventHandler(this.button_Start_Click);
            // 
            // checkBox_PatternMode
            // 
            this.checkBox_PatternMode.AutoSize = true;
            this.checkBox_PatternMode.Location = new System.Drawing.Point(12, 130);
            this.checkBox_PatternMode.Name = "checkBox_PatternMode";
            this.checkBox_PatternMode.Text = "Pattern mode";
            this.checkBox_PatternMode.UseVisualStyleBackColor = true;
            // 
            // dataGridView_Pattern
            // 
            this.dataGridView_Pattern.Columns.AddRange(new System.Windows.Forms.DataGridViewColumn[] {
            this.Column_WorkH,
            this.Column_WorkM,
            this.Column_BreakH,
            this.Column_BreakM});
            this.dataGridView_Pattern.Location = new System.Drawing.Point(12, 154);
            this.dataGridView_Pattern.Name = "dataGridView_Pattern";
            this.dataGridView_Pattern.RowHeadersVisible = false;
            this.dataGridView_Pattern.Size = new System.Drawing.Size(312, 100);
            // 
            // Column_WorkH
            // 
            this.Column_WorkH.HeaderText = "Work h";
            this.Column_WorkH.Name = "Column_WorkH";
            this.Column_WorkH.ValueType = typeof(int);
            this.Column_WorkH.Width = 75;
            // 
            // Column_WorkM
            // 
            this.Column_WorkM.HeaderText = "Work m";
            this.Column_WorkM.Name = "Column_WorkM";
            this.Column_WorkM.ValueType = typeof(int);
            this.Column_WorkM.Width = 75;
            // 
            // Column_BreakH
            // 
            this.Column_BreakH.HeaderText = "Break h";
            this.Column_BreakH.Name = "Column_BreakH";
            this.Column_BreakH.ValueType = typeof(int);
            this.Column_BreakH.Width = 75;
            // 
            // Column_BreakM
            // 
            this.Column_BreakM.HeaderText = "Break m";
            this.Column_BreakM.Name = "Column_BreakM";
            this.Column_BreakM.ValueType = typeof(int);
            this.Column_BreakM.Width = 75;
            // 
            // button_SavePattern
            // 
            this.button_SavePattern.Location = new System.Drawing.Point(12, 262);
            this.button_SavePattern.Name = "button_SavePattern";
            this.button_SavePattern.Size = new System.Drawing.Size(90, 23);
            this.button_SavePattern.Text = "Save pattern";
            this.button_SavePattern.UseVisualStyleBackColor = true;
            this.button_SavePattern.Click += new System.EventHandler(this.button_SavePattern_Click);
            // 
            // label_Load
            // 
            this.label_Load.AutoSize = true;
            this.label_Load.Location = new System.Drawing.Point(120, 266);
            this.label_Load.Name = "label_Load";
            this.label_Load.Text = "Load:";
            // 
            // comboBox_Patterns
            // 
            this.comboBox_Patterns.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.comboBox_Patterns.Location = new System.Drawing.Point(160, 262);
            this.comboBox_Patterns.Name = "comboBox_Patterns";
            this.comboBox_Patterns.Size = new System.Drawing.Size(164, 21);
            this.comboBox_Patterns.SelectedIndexChanged += new System.EventHandler(this.comboBox_Patterns_SelectedIndexChanged);
            // 
            // groupBox_PopUp
            // 
            this.groupBox_PopUp.Controls.Add(this.checkBox_KeepPopUp);
            this.groupBox_PopUp.Controls.Add(this.numericUpDown_Opacity);
            this.groupBox_PopUp.Controls.Add(this.label_Opacity);
            this.groupBox_PopUp.Controls.Add(this.comboBox_Position);
            this.groupBox_PopUp.Controls.Add(this.label_Position);
            this.groupBox_PopUp.Location = new System.Drawing.Point(12, 314);
            this.groupBox_PopUp.Name = "groupBox_PopUp";
            this.groupBox_PopUp.Size = new System.Drawing.Size(336, 80);
            this.groupBox_PopUp.TabIndex = 1;
            this.groupBox_PopUp.TabStop = false;
            this.groupBox_PopUp.Text = "Pop-up";
            // 
            // label_Position
            // 
            this.label_Position.AutoSize = true;
            this.label_Position.Location = new System.Drawing.Point(12, 24);
            this.label_Position.Name = "label_Position";
            this.label_Position.Text = "Position:";
            // 
            // comboBox_Position
            // 
            this.comboBox_Position.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
            this.comboBox_Position.Items.AddRange(new object[] {
            "Bottom",
            "Top",
            "Left",
            "Right"});
            this.comboBox_Position.Location = new System.Drawing.Point(80, 20);
            this.comboBox_Position.Name = "comboBox_Position";
            this.comboBox_Position.Size = new System.Drawing.Size(90, 21);
            // 
            // label_Opacity
            // 
            this.label_Opacity.AutoSize = true;
            this.label_Opacity.Location = new System.Drawing.Point(180, 24);
            this.label_Opacity.Name = "label_Opacity";
            this.label_Opacity.Text = "Opacity (%):";
            // 
            // numericUpDown_Opacity
            // 
            this.numericUpDown_Opacity.Location = new System.Drawing.Point(260, 20);
            this.numericUpDown_Opacity.Maximum = new decimal(new int[] { 100, 0, 0, 0 });
            this.numericUpDown_Opacity.Minimum = new decimal(new int[] { 10, 0, 0, 0 });
            this.numericUpDown_Opacity.Name = "numericUpDown_Opacity";
            this.numericUpDown_Opacity.Size = new System.Drawing.Size(64, 22);
            this.numericUpDown_Opacity.Value = new decimal(new int[] { 100, 0, 0, 0 });
            // 
            // checkBox_KeepPopUp
            // 
            this.checkBox_KeepPopUp.AutoSize = true;
            this.checkBox_KeepPopUp.Location = new System.Drawing.Point(12, 52);
            this.checkBox_KeepPopUp.Name = "checkBox_KeepPopUp";
            this.checkBox_KeepPopUp.Text = "Keep pop-up open";
            this.checkBox_KeepPopUp.UseVisualStyleBackColor = true;
            // 
            // label_PauseStats
            // 
            this.label_PauseStats.AutoSize = true;
            this.label_PauseStats.Location = new System.Drawing.Point(12, 409);
            this.label_PauseStats.Name = "label_PauseStats";
            this.label_PauseStats.Text = "";
            // 
            // button_Stop
            // 
            this.button_Stop.Enabled = false;
            this.button_Stop.Location = new System.Drawing.Point(273, 404);
            this.button_Stop.Name = "button_Stop";
            this.button_Stop.Size = new System.Drawing.Size(75, 23);
            this.button_Stop.Text = "Stop";
            this.button_Stop.UseVisualStyleBackColor = true;
            this.button_Stop.Click += new System.EventHandler(this.button_Stop_Click);
            // 
            // notifyIcon
            // 
            this.notifyIcon.Text = "Breaker";
            this.notifyIcon.Visible = true;
            this.notifyIcon.Click += new System.EventHandler(this.notifyIcon_Click);
            // 
            // Main
            // 
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.ClientSize = new System.Drawing.Size(360, 439);
            this.Controls.Add(this.button_Stop);
            this.Controls.Add(this.label_PauseStats);
            this.Controls.Add(this.groupBox_PopUp);
            this.Controls.Add(this.groupBox_SetUp);
            this.Font = new System.Drawing.Font("Segoe UI", 8.25F);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle;
            this.MaximizeBox = false;
            this.Name = "Main";
            this.Text = "Breaker";
            this.groupBox_SetUp.ResumeLayout(false);
            this.groupBox_SetUp.PerformLayout();
            this.groupBox_PopUp.ResumeLayout(false);
            this.groupBox_PopUp.PerformLayout();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDown_WorkH)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDown_WorkM)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDown_BreakH)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDown_BreakM)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDown_Loops)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.dataGridView_Pattern)).EndInit();
            ((System.ComponentModel.ISupportInitialize)(this.numericUpDown_Opacity)).EndInit();
            this.ResumeLayout(false);
            this.PerformLayout();

        }

        #endregion

        internal System.Windows.Forms.GroupBox groupBox_SetUp;
        internal System.Windows.Forms.Label label_Work;
        internal System.Windows.Forms.NumericUpDown numericUpDown_WorkH;
        internal System.Windows.Forms.NumericUpDown numericUpDown_WorkM;
        internal System.Windows.Forms.Label label_Break;
        internal System.Windows.Forms.NumericUpDown numericUpDown_BreakH;
        internal System.Windows.Forms.NumericUpDown numericUpDown_BreakM;
        internal System.Windows.Forms.Label label_Loops;
        internal System.Windows.Forms.NumericUpDown numericUpDown_Loops;
        internal System.Windows.Forms.CheckBox checkBox_SkipLast;
        internal System.Windows.Forms.Button button_Start;
        internal System.Windows.Forms.CheckBox checkBox_PatternMode;
        internal System.Windows.Forms.DataGridView dataGridView_Pattern;
        internal System.Windows.Forms.DataGridViewTextBoxColumn Column_WorkH;
        internal System.Windows.Forms.DataGridViewTextBoxColumn Column_WorkM;
        internal System.Windows.Forms.DataGridViewTextBoxColumn Column_BreakH;
        internal System.Windows.Forms.DataGridViewTextBoxColumn Column_BreakM;
        internal System.Windows.Forms.Button button_SavePattern;
        internal System.Windows.Forms.Label label_Load;
        internal System.Windows.Forms.ComboBox comboBox_Patterns;
        internal System.Windows.Forms.GroupBox groupBox_PopUp;
        internal System.Windows.Forms.Label label_Position;
        internal System.Windows.Forms.ComboBox comboBox_Position;
        internal System.Windows.Forms.Label label_Opacity;
        internal System.Windows.Forms.NumericUpDown numericUpDown_Opacity;
        internal System.Windows.Forms.CheckBox checkBox_KeepPopUp;
        internal System.Windows.Forms.Label label_PauseStats;
        internal System.Windows.Forms.Button button_Stop;
        internal System.Windows.Forms.NotifyIcon notifyIcon;
    }
}
