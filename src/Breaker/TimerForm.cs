/*
 * Runs a topmost popup that counts down alternating work and break phases. Each MainTimer tick
 * lowers h:m:s by one second. When the count passes 00:00:00, the tick handler shows a MessageForm
 * and calls Reload, which flips the phase and loads its length from Pattern. Before the first
 * Reload, the caller sets the public fields (Pattern, Loops, CurrentLoop, Work, PatternMode,
 * SkipLast, h, m, s). CTime hides the popup a few seconds after it appears, the link pauses and
 * resumes the countdown, and Reenable is raised once the last phase has ended.
 */
using System;
using System.Drawing;
using System.Resources;
using System.Windows.Forms;
using System.Globalization;

namespace Breaker
{
    public partial class TimerForm : Form
    {
        #region Variables

        private CultureInfo culture;
        private ResourceManager rm;
        /// <summary>
        /// Tray icon passed in by the caller; its Icon is swapped to show whether the timer is
        /// stopped, paused or running.
        /// </summary>
        private NotifyIcon SysTray;
        /// <summary>
        /// True during a work phase and false during a break; Reload flips it at every phase
        /// change.
        /// </summary>
        public bool Work = true;
        /// <summary>
        /// h, m and s hold the time left in the current phase, as decremented by MainTimer_Tick.
        /// </summary>
        public int h, m, s, th, tm;
        /// <summary>
        /// PatternMode picks Pattern[CurrentLoop - 1] for each loop instead of always Pattern[0];
        /// SkipLast ends the last loop after its work phase.
        /// </summary>
        public bool PatternMode, SkipLast;
        public ConfigEntry[] Pattern;
        /// <summary>
        /// CurrentLoop is 1-based and counts up to Loops; PausesTaken counts pause clicks and
        /// TimeInPause counts PauseTimer ticks.
        /// </summary>
        public int Loops, CurrentLoop, PausesTaken, TimeInPause;
        #endregion

        /// <summary>
        /// Reload copies wh and wm into h and m for a work phase, and bh and bm for a break.
        /// </summary>
        public struct ConfigEntry
        {
            public int number;
            public int wh;
            public int wm;
            public int bh;
            public int bm;
        }

        /// <summary>
        /// Reenable is raised from the tick handler when the final phase of the last loop ends.
        /// </summary>
        public delegate void SecondFormEventDelegate();
        //Custom event
        public event SecondFormEventDelegate Reenable;

        #region Private Methods

        /// <summary>
        /// Each time the popup becomes visible, the auto-hide countdown starts, unless the
        /// KeepPopUp setting keeps it open.
        /// </summary>
        private void TimerForm_VisibleChanged(object sender, EventArgs e)
        {
            if (this.Visible)
            {
                if (Properties.Settings.Default.KeepPopUp == false)
                {
                    CTime.Start();
                }
            }
        }

        /// <summary>
        /// CTime runs only once per showing: it hides the form and then stops itself.
        /// </summary>
        private void CTime_Tick(object sender, EventArgs e)
        {
            this.Hide();
            CTime.Stop();
        }

        private void TimerForm_MouseEnter(object sender, EventArgs e)
        {
            CTime.Stop();
        }

        /// <summary>
        /// MouseEnter stopped CTime, so starting it here gives a fresh full interval before the
        /// popup hides.
        /// </summary>
        private void TimerForm_MouseLeave(object sender, EventArgs e)
        {
            if (Properties.Settings.Default.KeepPopUp == false)
            {
                CTime.Start();
            }
        }

        /// <summary>
        /// Places the message form with the same offsets that ReloadPopUpSettings uses for this
        /// popup, measured from the primary screen's bounds. An unrecognised Position value leaves
        /// the form where it is.
        /// </summary>
        private static void setPosition(MessageForm messageForm)
        {
            Rectangle resolution = System.Windows.Forms.Screen.PrimaryScreen.Bounds;
            switch (Properties.Settings.Default.Position)
            {
                case "Bottom":
                    messageForm.Left = resolution.Width - messageForm.Width - 5;            //X
                    messageForm.Top = resolution.Height - 45 - messageForm.Height;          //Y
                    break;
                case "Top":
                    messageForm.Left = resolution.Width - messageForm.Width - 5;            //X
                    messageForm.Top = 45;                         //Y
                    break;
                case "Left":
                    messageForm.Left = 65;                  //X
                    messageForm.Top = resolution.Height - messageForm.Height - 5;           //Y
                    break;
                case "Right":
                    messageForm.Left = resolution.Width - messageForm.Width - 65; //X
                    messageForm.Top = resolution.Height - messageForm.Height - 5;           //Y
                    break;
            }
        }
        #endregion

        #region Public Methods

        /// <summary>
        /// Resources come from "Breaker.LngRes" in the language named by the Language setting. With
        /// no control box and empty text, the window has no caption buttons, and TopMost keeps it
        /// above other windows.
        /// </summary>
        public TimerForm(NotifyIcon trayIcon)
        {
            InitializeComponent();
            SysTray = trayIcon;
            culture = CultureInfo.CreateSpecificCulture(Properties.Settings.Default.Language);
            rm = new ResourceManager("Breaker.LngRes", typeof(Main).Assembly);
            label_loopsLeft.Text = rm.GetString("label_loopsLeft", culture);
            ControlBox = false;
            this.Text = "";
            this.TopMost = true;
        }

        /// <summary>
        /// Refreshes time on popup window from h, m, s variables. Use if variables were changed.
        /// </summary>
        public void RefreshTime()
        {
            // Each part is padded to two digits, so h=1, m=5, s=7 shows as "01:05:07".
            TimerLabel.Text = string.Format("{0:00}", h) + ":" + string.Format("{0:00}", m) + ":" + string.Format("{0:00}", s);
        }

        /// <summary>
        /// Sets loop numerical value
        /// </summary>
        /// <param name="Loop">Loop value</param>
        /// <param name="MaxLoop">Max loops possible</param>
        public void SetLoop(int Loop, int MaxLoop)
        {
            LoopsLabel.Text = Loop.ToString() + "/" + MaxLoop;
        }

        /// <summary>
        /// Refreshes label with information about current timer status. Use after changing hour and minutes variables.
        /// </summary>
        public void RefreshInfo()
        {
            // Reload calls this right after loading h and m, so the brackets show the full length
            // of the new phase, for example "(00:45)".
            if (Work == true)
            {
                InfoLabel.Text = rm.GetString("infoLabel", culture) + " " + 
                    rm.GetString("infoLabel_work", culture) + " (" + string.Format("{0:00}", h) + ":" + string.Format("{0:00}", m) + ")";
            }
            else
            {
                InfoLabel.Text = rm.GetString("infoLabel", culture) + " " + 
                    rm.GetString("infoLabel_break", culture) + " (" + string.Format("{0:00}", h) + ":" + string.Format("{0:00}", m) + ")";
            }
        }

        /// <summary>
        /// Turns off timer.
        /// </summary>
        public void TimerOff()
        {
            // MainTimer is not stopped here; the expiry path in MainTimer_Tick disables it before
            // calling this.
            TimerLabel.Text = rm.GetString("timerOff", culture);
            InfoLabel.Text = rm.GetString("timerMessage", culture);
            link_TimerControl.Text = rm.GetString("timerOff", culture);
            link_TimerControl.Enabled = false;
            PauseTimer.Stop();
            SysTray.Icon = Properties.Resources.Breaker_Stop_Tray;
            h = m = s = 0;
        }

        /// <summary>
        /// Reloads timer variables, loop, message form position and config.
        /// </summary>
        public void Reload()
        {
            // After the last phase (the last loop's break, or its work when SkipLast is set), the
            // time is cleared and MainTimer is left stopped.
            if (CurrentLoop == Loops && (Work == false || SkipLast == true))
            {
                //configuration finished
                h = m = s = 0;
                return;
            }
            // A loop is one work phase followed by one break, so CurrentLoop only advances on the
            // change from break to work.
            if (Work == true)
            {
                Work = false;
            }
            else
            {
                Work = true;
                CurrentLoop++;
            }
            // Example with Loops=2: when the work phase of loop 1 ends, this loads Pattern[0].bh
            // and bm. When that break ends, Work becomes true, CurrentLoop becomes 2 and
            // Pattern[1].wh and wm are loaded.
            if (PatternMode == true)
            {
                if (Work)
                {
                    h = Pattern[CurrentLoop - 1].wh;
                    m = Pattern[CurrentLoop - 1].wm;
                }
                else
                {
                    h = Pattern[CurrentLoop - 1].bh;
                    m = Pattern[CurrentLoop - 1].bm;
                }
            }
            else
            {
                if (Work)
                {
                    h = Pattern[0].wh;
                    m = Pattern[0].wm;
                }
                else
                {
                    h = Pattern[0].bh;
                    m = Pattern[0].bm;
                }
            }
            // With h=0, m=1, s=1, the first tick shows 00:01:00 rather than skipping straight to
            // 00:00:59.
            s = 1; //Not 0 because timer makes it 60
            RefreshInfo();
            SetLoop(CurrentLoop, Loops);
            MainTimer.Start();
        }
        #endregion

        #region Event Handlers

        /// <summary>
        /// Borrowing cascades from s to m to h. When h would drop below zero, the display has
        /// already passed 00:00:00: from 00:00:00 the next tick makes s, m and h all -1.
        /// </summary>
        private void MainTimer_Tick(object sender, EventArgs e)
        {
            s--;
            if (s == -1)
            {
                m--;
                s = 59;
                if (m == -1)
                {
                    h--;
                    m = 59;
                    if (h == -1)
                    {
                        MessageForm newform = new MessageForm();
                        setPosition(newform);
                        //Check if loop end condition is satisfied. End timer(without reload) if it is.
                        //Check if we just finished working phase and if we told to end work phase in main window OR
                        //if it wasn't work phase, but a break phase, just end it
                        if (CurrentLoop == Loops && ((Work == true && SkipLast == true) || (Work == false)))
                        {
                            newform.setText(rm.GetString("message_Finished", culture));
                            MainTimer.Enabled = false;
                            TimerOff();
                            Reenable(); //Call event
                        }
                        //Continue normally...
                        else if (Work == true)
                        {
                            newform.setText(rm.GetString("message_breakTime", culture));
                        }
                        else
                        {
                            newform.setText(rm.GetString("message_workTime", culture));
                        }
                        // The timer is stopped while the modal dialog is open so the next phase
                        // does not count down until the user closes it.
                        MainTimer.Stop();
                        newform.ShowDialog();
                        newform.Dispose();
                        // After the final phase, Reload's own end check returns at once, so
                        // MainTimer stays disabled. Otherwise Reload loads the next phase and
                        // restarts the timer.
                        Reload();
                    }
                }
            }
            // Once the last phase has ended, MainTimer stays stopped and TimerOff's text stays.
            if (MainTimer.Enabled)
            {
                RefreshTime();
            }
        }

        private void link_TimerControl_LinkClicked(object sender, LinkLabelLinkClickedEventArgs e)
        {
            // MainTimer.Enabled tells whether the countdown is running, so one link both pauses
            // and resumes it. PauseTimer runs only while paused.
            if (MainTimer.Enabled == true)
            {
                MainTimer.Stop();
                PauseTimer.Start();
                link_TimerControl.Text = rm.GetString("button_Resume", culture);
                SysTray.Icon = Properties.Resources.Breaker_Pause_Tray;
                PausesTaken++;
            }
            else
            {
                MainTimer.Start();
                PauseTimer.Stop();
                link_TimerControl.Text = rm.GetString("button_Pause", culture);
                SysTray.Icon = Properties.Resources.Breaker_Tray;
            }
        }

        /// <summary>
        /// Reloads popup settings.
        /// </summary>
        public void ReloadPopUpSettings()
        {
            // Example for a 1920x1080 screen and this form's fixed 362x141 size with "Bottom":
            // Left = 1920 - 362 - 5 = 1553, Top = 1080 - 45 - 141 = 894.
            Rectangle resolution = System.Windows.Forms.Screen.PrimaryScreen.Bounds;
            switch (Properties.Settings.Default.Position)
            {
                case "Bottom":
                    this.Left = resolution.Width - this.Width - 5;              //X
                    this.Top = resolution.Height - 45 - this.Height;          //Y
                    break;
                case "Top":
                    this.Left = resolution.Width - this.Width - 5;              //X
                    this.Top = 45;                           //Y
                    break;
                case "Left":
                    this.Left = 65;                    //X
                    this.Top = resolution.Height - this.Height - 5;             //Y
                    break;
                case "Right":
                    this.Left = resolution.Width - this.Width - 65;   //X
                    this.Top = resolution.Height - this.Height - 5;             //Y
                    break;
            }
            // The setting is a percentage; the double cast keeps the fraction, so 85 gives 0.85.
            Opacity = (double)Properties.Settings.Default.Opacity / 100;
        }

        private void PauseTimer_Tick(object sender, EventArgs e)
        {
            // PauseTimer ticks every 1000 ms, so this counts roughly the seconds spent paused.
            TimeInPause++;
        }
        #endregion
    }
}
