/*
 * A top-most white dialog that shows one message centred in a 12-point font, with an OK button on
 * an image strip along the bottom. OK is the accept button and returns DialogResult.OK, so Enter
 * or a click closes it. StartPosition is Manual, so the caller must set its location before
 * showing it.
 */
using System.Windows.Forms;

namespace Breaker
{
    /// <summary>
    /// The message that TimerForm shows at the end of a phase. TimerForm places it through its
    /// setPosition and shows it with ShowDialog; OK closes it.
    /// </summary>
    public class MessageForm : Form
    {
        public MessageForm()
        {
            InitializeComponent();
        }

        /// <summary>
        /// Sets the message text.
        /// </summary>
        public void setText(string text)
        {
            // The label fills the space above the strip, so the text is centred in it.
            label_Message.Text = text;
        }

        #region Windows Form Designer generated code

        /// <summary>
        /// Required method for Designer support - do not modify
        /// the contents of this method with the code editor.
        /// </summary>
        private void InitializeComponent()
        {
            label_Message = new System.Windows.Forms.Label();
            panel1 = new System.Windows.Forms.Panel();
            button_OK = new System.Windows.Forms.Button();
            panel1.SuspendLayout();
            this.SuspendLayout();
            // 
            // label_Message
            // 
            label_Message.Dock = System.Windows.Forms.DockStyle.Fill;
            label_Message.Font = new System.Drawing.Font("Segoe UI", 12F);
            label_Message.Name = "label_Message";
            label_Message.TabIndex = 1;
            label_Message.TextAlign = System.Drawing.ContentAlignment.MiddleCenter;
            // 
            // panel1
            // 
            panel1.BackgroundImage = global::Breaker.Properties.Resources.Bottom_Area;
            panel1.Controls.Add(button_OK);
            panel1.Dock = System.Windows.Forms.DockStyle.Bottom;
            panel1.Name = "panel1";
            panel1.Size = new System.Drawing.Size(346, 40);
            panel1.TabIndex = 0;
            // 
            // button_OK
            // 
            button_OK.DialogResult = System.Windows.Forms.DialogResult.OK;
            button_OK.Location = new System.Drawing.Point(254, 9);
            button_OK.Name = "button_OK";
            button_OK.Size = new System.Drawing.Size(80, 23);
            button_OK.TabIndex = 0;
            button_OK.Text = "OK";
            button_OK.UseVisualStyleBackColor = true;
            // 
            // MessageForm
            // 
            this.AcceptButton = button_OK;
            this.AutoScaleDimensions = new System.Drawing.SizeF(6F, 13F);
            this.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
            this.BackColor = System.Drawing.Color.White;
            this.ClientSize = new System.Drawing.Size(346, 103);
            this.Controls.Add(label_Message);
            this.Controls.Add(panel1);
            this.Font = new System.Drawing.Font("Segoe UI", 8.25F);
            this.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow;
            this.Name = "MessageForm";
            this.ShowInTaskbar = false;
            this.StartPosition = System.Windows.Forms.FormStartPosition.Manual;
            this.Text = "Breaker";
            this.TopMost = true;
            panel1.ResumeLayout(false);
            this.ResumeLayout(false);
        }
        #endregion

        private System.Windows.Forms.Label label_Message;
        private System.Windows.Forms.Panel panel1;
        private System.Windows.Forms.Button button_OK;
    }
}
