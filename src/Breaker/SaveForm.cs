/*
 * Shows a small dialog that asks for a name, takes its prompt and Cancel text from a resource set
 * for the configured language, and exposes the accepted name through FileName. Save rejects names
 * containing any of a fixed set of characters and keeps the dialog open; otherwise it stores the
 * text and closes. Callers read FileName after the dialog closes, and after a cancel it still
 * holds the value set in the constructor.
 */
using System;
using System.ComponentModel;
using System.Data;
using System.Drawing;
using System.Text;
using System.Windows.Forms;
using System.Globalization;
using System.Resources;

namespace Breaker
{
    public class SaveForm : Form
    {
        private CultureInfo culture;
        private ResourceManager rm;

        public string FileName;

        public SaveForm()
        {
            InitializeComponent();
            // This runs after InitializeComponent because that method creates the controls and
            // gives them the English text that these lines overwrite.
            culture = CultureInfo.CreateSpecificCulture(Breaker.Properties.Settings.Default.Language);
            rm = new ResourceManager("Breaker.LngRes", typeof(Main).Assembly);
            button_Cancel.Text = rm.GetString("button_Cancel", culture);
            typeNameLabel.Text = rm.GetString("label_typeName", culture);
            FileName = "Agbdlcid";
        }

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
            typeNameLabel = new System.Windows.Forms.Label();
            textBox_Name = new System.Windows.Forms.TextBox();
            panel1 = new System.Windows.Forms.Panel();
            button_Cancel = new System.Windows.Forms.Button();
            button_Save = new System.Windows.Forms.Button();
            panel1.SuspendLayout();
            this.SuspendLayout();
            // 
            // typeNameLabel
            // 
            typeNameLabel.AutoSize = true;
            typeNameLabel.Location = new System.Drawing.Point(21, 26);
            typeNameLabel.Name = "typeNameLabel";
            typeNameLabel.Size = new System.Drawing.Size(188, 13);
            typeNameLabel.TabIndex = 0;
            typeNameLabel.Text = "Please type a name for this pattern:";
            // 
            // textBox_Name
            // 
            textBox_Name.Location = new System.Drawing.Point(24, 42);
            textBox_Name.Name = "textBox_Name";
            textBox_Name.Size = new System.Drawing.Size(371, 22);
            textBox_Name.TabIndex = 1;
            // 
            // panel1
            // 
            panel1.BackgroundImage = global::Breaker.Properties.Resources.Bottom_Area;
            panel1.Controls.Add(button_Cancel);
            panel1.Controls.Add(button_Save);
            panel1.Dock = System.Windows.Forms.DockStyle.Bottom;
            panel1.Location = new System.Drawing.Point(0, 90);
            panel1.Name = "panel1";
            panel1.Size = new System.Drawing.Size(427, 40);
            panel1.TabIndex = 2;
            //
            // button_Cancel
            // 
            button_Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel;
            button_Cancel.Location = new System.Drawing.Point(12, 9);
            button_Cancel.Name = "button_Cancel";
            button_Cancel.Size = new System.Drawing.Size(75, 23);
            button_Cancel.TabIndex = 1;
            button_Cancel.Text = "Cancel";
            button_Cancel.UseVisualStyleBackColor = true;
            button_Cancel.Click += new System.EventHandler(this.button_Cancel_Click);
            // 
            // button_Save
            // 
            button_Save.Location = new System.Drawing.Point(335, 9);
            button_Save.Name = "button_Save";
            button_Save.Size = new System.Drawing.Size(80, 23);
            button_Save.TabIndex = 0;
            button_Save.Text = "OK";
            button_Save.UseVisualStyleBackColor = true;
            button_Save.Click += new System.EventHandler(this.button_Save_Click);
            // 
            // SaveForm
            // 
            this.AcceptButton = button_Save;
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.White;
            this.CancelButton = button_Cancel;
            this.ClientSize = new System.Drawing.Size(427, 130);
            this.Controls.Add(panel1);
            this.Controls.Add(textBox_Name);
            this.Controls.Add(typeNameLabel);
            this.Font = new System.Drawing.Font("Segoe UI", 8.25F, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, ((byte)(238)));
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog;
            this.MaximizeBox = false;
            this.MinimizeBox = false;
            this.Name = "SaveForm";
            this.ShowInTaskbar = false;
            this.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent;
            panel1.ResumeLayout(false);
            this.ResumeLayout(false);
            this.PerformLayout();
        }
        #endregion

        private void button_Save_Click(object sender, EventArgs e)
        {
            // An empty name passes this check and is accepted. For "a/b", IndexOfAny finds '/' at
            // index 1, so the message is shown and the dialog stays open.
            if (textBox_Name.Text.IndexOfAny(new char[] { '\\', '/', '*', '\"', '<', '>', '|', '?', ':' }) > -1)
            {
                MessageBox.Show("Illegal characters used (\\, /, *, \", <, >, |, ?, :), please remove them");
                return;
            }
            // FileName is changed only here, so it keeps its constructor value unless a valid name
            // is confirmed.
            FileName = textBox_Name.Text;
            Close();
        }

        private void button_Cancel_Click(object sender, EventArgs e)
        {
            Close();
        }

        
        private System.ComponentModel.IContainer components;
        private System.Windows.Forms.Label typeNameLabel;
        private System.Windows.Forms.TextBox textBox_Name;
        private System.Windows.Forms.Panel panel1;
        private System.Windows.Forms.Button button_Save;
        private System.Windows.Forms.Button button_Cancel;
    }
}
