/*
 * Builds a run from either the four spinners (one entry, with its count from Loops) or the grid
 * (one entry per row), writes it with reset counters into the single TimerForm, then calls Reload
 * and shows the pop-up. Stop, or TimerForm's Reenable event, leads to RunEnded, which unlocks the
 * set-up and shows that run's pause totals. Patterns go to and from text files in PatternFolder,
 * and the combo box lists them by file name. Each change to the pop-up settings is saved to the
 * application settings and passed to TimerForm at once.
 */
using System;
using System.Collections.Generic;
using System.Globalization;
using System.IO;
using System.Resources;
using System.Text;
using System.Windows.Forms;

namespace Breaker
{
    /// <summary>
    /// The main window: sets up the work and break times and the loops, starts and stops the
    /// TimerForm pop-up, saves and loads patterns and holds the pop-up settings.
    /// </summary>
    public partial class Main : Form
    {
        /// <summary>
        /// Built from the saved Language setting and used with rm for every localized string this
        /// form shows.
        /// </summary>
        private CultureInfo culture;
        private ResourceManager rm;
        /// <summary>
        /// Created once and reused for every run, so each Start must reset its loop and pause
        /// state; it is added to components, so Dispose disposes it with this form.
        /// </summary>
        internal TimerForm timerForm;

        /// <summary>
        /// Saved patterns, one text file each, a line per loop: work h, work m, break h, break m.
        /// </summary>
        internal static readonly string PatternFolder = Path.Combine(
            Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Breaker", "Patterns");

        public Main()
        {
            InitializeComponent();
            culture = CultureInfo.CreateSpecificCulture(Properties.Settings.Default.Language);
            rm = new ResourceManager("Breaker.LngRes", typeof(Main).Assembly);
            notifyIcon.Icon = Properties.Resources.Breaker_Stop_Tray;
            timerForm = new TimerForm(notifyIcon);
            timerForm.Reenable += RunEnded;
            components.Add(timerForm);
            comboBox_Position.SelectedItem = Properties.Settings.Default.Position;
            numericUpDown_Opacity.Value = Properties.Settings.Default.Opacity;
            checkBox_KeepPopUp.Checked = Properties.Settings.Default.KeepPopUp;
            // Hooked after the saved values are shown, so that showing them saves nothing.
            comboBox_Position.SelectedIndexChanged += PopUpSettings_Changed;
            numericUpDown_Opacity.ValueChanged += PopUpSettings_Changed;
            checkBox_KeepPopUp.CheckedChanged += PopUpSettings_Changed;
            // Has no effect if the folder exists, and GetFiles below needs it to exist.
            Directory.CreateDirectory(PatternFolder);
            foreach (string file in Directory.GetFiles(PatternFolder, "*.txt"))
            {
                // Names are listed without ".txt", and comboBox_Patterns_SelectedIndexChanged adds
                // it back to find the file.
                comboBox_Patterns.Items.Add(Path.GetFileNameWithoutExtension(file));
            }
        }

        /// <summary>
        /// Used both by Start and by a click on the tray icon, and refreshes the pop-up settings
        /// each time before showing.
        /// </summary>
        private void ShowPopUp()
        {
            timerForm.ReloadPopUpSettings();
            timerForm.Show();
        }

        /// <summary>
        /// The grid's rows as pattern entries, numbered from 1 by loop. An empty cell counts as 0.
        /// </summary>
        private List<TimerForm.ConfigEntry> GridEntries()
        {
            List<TimerForm.ConfigEntry> entries = new List<TimerForm.ConfigEntry>();
            foreach (DataGridViewRow row in dataGridView_Pattern.Rows)
            {
                if (!row.IsNewRow)
                {
                    // Numbering uses the count so far, not the row index, so three filled rows
                    // above the new-row line become entries 1, 2 and 3.
                    entries.Add(Entry(entries.Count + 1, row.Cells[0].Value, row.Cells[1].Value, row.Cells[2].Value, row.Cells[3].Value));
                }
            }
            return entries;
        }

        /// <summary>
        /// Convert.ToInt32 takes both the decimal values of the spinners and the grid's cell
        /// values; a null cell gives 0.
        /// </summary>
        private static TimerForm.ConfigEntry Entry(int number, object wh, object wm, object bh, object bm)
        {
            TimerForm.ConfigEntry entry = new TimerForm.ConfigEntry();
            entry.number = number;
            entry.wh = Convert.ToInt32(wh);
            entry.wm = Convert.ToInt32(wm);
            entry.bh = Convert.ToInt32(bh);
            entry.bm = Convert.ToInt32(bm);
            return entry;
        }

        /// <summary>
        /// Enables the set-up again and shows the pauses of the run, after Stop or once TimerForm
        /// has run all loops.
        /// </summary>
        private void RunEnded()
        {
            groupBox_SetUp.Enabled = true;
            button_Stop.Enabled = false;
            // Argument 0 is the number of pauses and argument 1 is the pause time, both read from
            // TimerForm after the run.
            label_PauseStats.Text = string.Format(rm.GetString("label_pauseStats", culture), timerForm.PausesTaken, timerForm.TimeInPause);
        }

        private void button_Start_Click(object sender, EventArgs e)
        {
            if (checkBox_PatternMode.Checked)
            {
                timerForm.Pattern = GridEntries().ToArray();
                // The loop count is the number of filled rows, so a grid with three rows runs
                // three loops.
                timerForm.Loops = timerForm.Pattern.Length;
            }
            else
            {
                timerForm.Pattern = new TimerForm.ConfigEntry[] { Entry(1, numericUpDown_WorkH.Value, numericUpDown_WorkM.Value, numericUpDown_BreakH.Value, numericUpDown_BreakM.Value) };
                timerForm.Loops = (int)numericUpDown_Loops.Value;
            }
            timerForm.PatternMode = checkBox_PatternMode.Checked;
            timerForm.SkipLast = checkBox_SkipLast.Checked;
            // Reload turns a break into the next loop's work, so this begins loop 1's work.
            timerForm.Work = false;
            timerForm.CurrentLoop = 0;
            // Cleared so that the totals RunEnded shows count this run only.
            timerForm.PausesTaken = timerForm.TimeInPause = 0;
            timerForm.link_TimerControl.Enabled = true;
            timerForm.link_TimerControl.Text = rm.GetString("button_Pause", culture);
            notifyIcon.Icon = Properties.Resources.Breaker_Tray;
            // Stays disabled until RunEnded, so nothing in the set-up changes while a run is
            // going.
            groupBox_SetUp.Enabled = false;
            button_Stop.Enabled = true;
            // Called after every field above is set, because it reads Pattern, Loops and
            // CurrentLoop.
            timerForm.Reload();
            ShowPopUp();
        }

        private void button_Stop_Click(object sender, EventArgs e)
        {
            // The timer is stopped before TimerOff and RunEnded, so no tick can move the run on
            // while the form resets.
            timerForm.MainTimer.Stop();
            timerForm.TimerOff();
            RunEnded();
        }

        private void notifyIcon_Click(object sender, EventArgs e)
        {
            ShowPopUp();
        }

        private void button_SavePattern_Click(object sender, EventArgs e)
        {
            using (SaveForm saveForm = new SaveForm())
            {
                saveForm.ShowDialog(this);
                if (saveForm.FileName != "Agbdlcid")
                {
                    StringBuilder text = new StringBuilder();
                    foreach (TimerForm.ConfigEntry entry in GridEntries())
                    {
                        // One line per row, four whole numbers separated by single spaces, the
                        // form the load handler splits and parses; entry numbers are not stored.
                        text.AppendLine(entry.wh + " " + entry.wm + " " + entry.bh + " " + entry.bm);
                    }
                    // A name that is already in use overwrites that file.
                    File.WriteAllText(Path.Combine(PatternFolder, saveForm.FileName + ".txt"), text.ToString());
                    // Stops a name that is saved again from showing up twice in the list.
                    if (!comboBox_Patterns.Items.Contains(saveForm.FileName))
                    {
                        comboBox_Patterns.Items.Add(saveForm.FileName);
                    }
                }
            }
        }

        private void comboBox_Patterns_SelectedIndexChanged(object sender, EventArgs e)
        {
            dataGridView_Pattern.Rows.Clear();
            foreach (string line in File.ReadAllLines(Path.Combine(PatternFolder, comboBox_Patterns.Text + ".txt")))
            {
                // Each line must hold whole numbers separated by single spaces, and each one fills
                // the next cell of a new row.
                dataGridView_Pattern.Rows.Add(Array.ConvertAll<string, object>(line.Split(' '), part => int.Parse(part)));
            }
        }

        private void PopUpSettings_Changed(object sender, EventArgs e)
        {
            Properties.Settings.Default.Position = (string)comboBox_Position.SelectedItem;
            Properties.Settings.Default.Opacity = (int)numericUpDown_Opacity.Value;
            Properties.Settings.Default.KeepPopUp = checkBox_KeepPopUp.Checked;
            // All three values are saved together, whichever control raised the event.
            Properties.Settings.Default.Save();
            timerForm.ReloadPopUpSettings();
        }
    }
}
