/*
 * Tests the Main window and its pop-up TimerForm on an STA thread by pumping the message loop by
 * hand. SetUp creates Main, takes its timerForm and starts a 50 ms timer. That timer closes every
 * visible modal MessageForm, recording its text and position, and hands any other modal form to
 * the test's answer delegate. Tests set controls or fields directly, click buttons, then Pump
 * until a condition holds. TearDown restores and saves the Position and Opacity settings, because
 * tests change these user-scoped values and saving would carry them into later runs.
 */
using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.Drawing;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using NUnit.Framework;

namespace Breaker.Tests
{
    /// <summary>
    /// Drives Main as Program.cs creates it. Phases end at the next tick once h, m and s are 0,
    /// and every modal dialog that opens is answered by the test's own timer.
    /// </summary>
    [TestFixture, Apartment(System.Threading.ApartmentState.STA)]
    public class MainTests
    {
        private Main main;
        private TimerForm popUp;
        /// <summary>
        /// A Windows Forms timer ticks on the UI thread, and a modal dialog runs its own message
        /// loop, so this keeps ticking while ShowDialog blocks the code under test.
        /// </summary>
        private Timer dialogs;
        /// <summary>
        /// When null, modal forms other than MessageForm stay open until Pump times out.
        /// </summary>
        private Action<Form> answer;
        // Text, Left and Top of each phase message, in order.
        private readonly List<Tuple<string, int, int>> messages = new List<Tuple<string, int, int>>();

        private static string TextOf(Control parent, string name)
        {
            // Find searches nested controls too; indexing [0] throws if no control has that name.
            return parent.Controls.Find(name, true)[0].Text;
        }

        /// <summary>
        /// Returns quietly on timeout, so callers assert afterwards; Pump(() =&gt; false, n) is a
        /// plain wait of n ms that still runs events and timer ticks.
        /// </summary>
        private static void Pump(Func<bool> until, int milliseconds = 5000)
        {
            Stopwatch watch = Stopwatch.StartNew();
            while (!until() && watch.ElapsedMilliseconds < milliseconds)
            {
                Application.DoEvents();
                // The short sleep keeps the loop from spinning the CPU between event batches.
                System.Threading.Thread.Sleep(10);
            }
        }

        // Ends the running phase at the next tick and waits for its message to be closed.
        private void EndPhase()
        {
            // Only a message added after this count ends the wait, so messages from earlier phases
            // cannot satisfy it.
            int before = messages.Count;
            popUp.h = popUp.m = popUp.s = 0;
            Pump(() => messages.Count > before);
            // Fails if the 5 s pump ran out before the next tick produced a message.
            Assert.That(messages.Count, Is.EqualTo(before + 1), "no phase message");
        }

        private void Start(int workM, int breakM, int loops, bool skipLast)
        {
            // NumericUpDown.Value throws ArgumentOutOfRangeException outside the control's Minimum
            // and Maximum.
            main.numericUpDown_WorkM.Value = workM;
            main.numericUpDown_BreakM.Value = breakM;
            main.numericUpDown_Loops.Value = loops;
            main.checkBox_SkipLast.Checked = skipLast;
            main.button_Start.PerformClick();
        }

        private void ClickPauseLink()
        {
            // LinkLabel has no PerformClick, so its protected OnLinkClicked is invoked with the
            // first link to raise LinkClicked as a user click would.
            typeof(LinkLabel).GetMethod("OnLinkClicked", System.Reflection.BindingFlags.NonPublic | System.Reflection.BindingFlags.Instance)
                .Invoke(popUp.link_TimerControl, new object[] { new LinkLabelLinkClickedEventArgs(popUp.link_TimerControl.Links[0]) });
        }

        [SetUp]
        public void SetUp()
        {
            main = new Main();
            main.Show();
            popUp = main.timerForm;
            answer = null;
            messages.Clear();
            dialogs = new Timer { Interval = 50 };
            dialogs.Tick += (sender, e) =>
            {
                // ToArray takes a snapshot because Close removes forms from OpenForms, which would
                // break a live enumeration.
                foreach (Form form in Application.OpenForms.Cast<Form>().Where(f => f.Modal && f.Visible).ToArray())
                {
                    MessageForm message = form as MessageForm;
                    if (message != null)
                    {
                        // Text and position are read before Close so the record reflects the form
                        // as shown.
                        messages.Add(Tuple.Create(TextOf(message, "label_Message"), message.Left, message.Top));
                        message.Close();
                    }
                    else if (answer != null)
                    {
                        answer(form);
                    }
                }
            };
            dialogs.Start();
        }

        [TearDown]
        public void TearDown()
        {
            // The dialog timer is disposed first so no tick touches forms that are being closed.
            dialogs.Dispose();
            main.Close();
            main.Dispose();
            // These match the DefaultSettingValue attributes, Bottom and 100.
            Properties.Settings.Default.Position = "Bottom";
            Properties.Settings.Default.Opacity = 100;
            Properties.Settings.Default.Save();
        }

        [Test]
        public void RunOfTwoLoopsSkippingTheLastBreakEndsWithTheFinishedMessage()
        {
            // 1 min work, 1 min break, 2 loops, last break skipped, giving work, break, work:
            // three phases and three messages.
            Start(1, 1, 2, true);
            Assert.That(main.groupBox_SetUp.Enabled, Is.False);
            Assert.That(popUp.Visible, Is.True);
            // The label changes only on a tick, so the test waits for the first one.
            Pump(() => TextOf(popUp, "TimerLabel") == "00:01:00");
            Assert.That(TextOf(popUp, "TimerLabel"), Is.EqualTo("00:01:00"));
            Assert.That(TextOf(popUp, "LoopsLabel"), Is.EqualTo("1/2"));
            Assert.That(TextOf(popUp, "InfoLabel"), Is.EqualTo("Current phase: work (00:01)"));

            EndPhase();
            Assert.That(TextOf(popUp, "InfoLabel"), Is.EqualTo("Current phase: break (00:01)"));
            EndPhase();
            Assert.That(TextOf(popUp, "LoopsLabel"), Is.EqualTo("2/2"));
            EndPhase();
            Assert.That(messages.Select(m => m.Item1), Is.EqualTo(new[] { "Time for a break!", "Break is over, back to work!", "All loops are finished." }));
            Assert.That(popUp.MainTimer.Enabled, Is.False);
            Assert.That(main.groupBox_SetUp.Enabled, Is.True);
            // No pause was taken, so both counts stay at 0.
            Assert.That(main.label_PauseStats.Text, Is.EqualTo("Pauses taken: 0, seconds in pause: 0"));
        }

        [TestCase(false, new[] { "Time for a break!", "All loops are finished." })]
        [TestCase(true, new[] { "All loops are finished." })]
        public void LastLoopRunsItsBreakUnlessSkipLastIsSet(bool skipLast, string[] expected)
        {
            // Break time differs from work time (2 vs 1), so m shows which time the break phase
            // took.
            Start(1, 2, 1, skipLast);
            EndPhase();
            if (!skipLast)
            {
                Assert.That(popUp.Work, Is.False);
                Assert.That(popUp.m, Is.EqualTo(2), "the break runs with its own time");
                Assert.That(popUp.MainTimer.Enabled, Is.True);
                EndPhase();
            }
            // The 1.5 s wait shows that no further message follows the finished one.
            Pump(() => false, 1500);
            Assert.That(messages.Select(m => m.Item1), Is.EqualTo(expected));
            Assert.That(TextOf(popUp, "InfoLabel"), Is.EqualTo("Turn on timer from main window"));
            Assert.That(popUp.link_TimerControl.Enabled, Is.False);
            Assert.That(main.groupBox_SetUp.Enabled, Is.True);
        }

        [Test]
        public void PatternModeTakesEachLoopsTimesFromItsRow()
        {
            main.checkBox_PatternMode.Checked = true;
            // Cells read as work h, work m, break h, break m: row one gives work 0:02 then break
            // 0:03, and row two gives work 1:04 then break 0:05.
            main.dataGridView_Pattern.Rows.Add(0, 2, 0, 3);
            main.dataGridView_Pattern.Rows.Add(1, 4, 0, 5);
            main.button_Start.PerformClick();
            // Loops equals the number of pattern rows, here 2.
            Assert.That(new[] { popUp.Loops, popUp.h, popUp.m }, Is.EqualTo(new[] { 2, 0, 2 }));
            EndPhase();
            Assert.That(new[] { popUp.h, popUp.m }, Is.EqualTo(new[] { 0, 3 }));
            EndPhase();
            Assert.That(new[] { popUp.CurrentLoop, popUp.h, popUp.m }, Is.EqualTo(new[] { 2, 1, 4 }));
            EndPhase();
            Assert.That(new[] { popUp.h, popUp.m }, Is.EqualTo(new[] { 0, 5 }));
        }

        [Test]
        public void PauseAndResumeStopAndRestartTheCountdownAndCountThePause()
        {
            Start(1, 1, 1, false);
            Pump(() => TextOf(popUp, "TimerLabel") == "00:01:00");
            ClickPauseLink();
            Assert.That(popUp.link_TimerControl.Text, Is.EqualTo("Resume"));
            Assert.That(main.notifyIcon.Icon.Size, Is.EqualTo(Properties.Resources.Breaker_Pause_Tray.Size), "tray icon");
            // s is captured while paused to show that the countdown holds still.
            int seconds = popUp.s;
            Pump(() => false, 2500);
            Assert.That(popUp.s, Is.EqualTo(seconds));
            // The 2.5 s wait counts at least 2 whole seconds of pause.
            Assert.That(popUp.TimeInPause, Is.GreaterThanOrEqualTo(2));

            ClickPauseLink();
            Assert.That(popUp.link_TimerControl.Text, Is.EqualTo("Pause"));
            Assert.That(main.notifyIcon.Icon.Size, Is.EqualTo(Properties.Resources.Breaker_Tray.Size), "tray icon");
            Pump(() => popUp.s != seconds);
            Assert.That(popUp.s, Is.Not.EqualTo(seconds));
            main.button_Stop.PerformClick();
            // Only the prefix is checked because the seconds depend on timing.
            Assert.That(main.label_PauseStats.Text, Does.StartWith("Pauses taken: 1, seconds in pause: "));
        }

        [Test]
        public void StopTurnsTheTimerOff()
        {
            Start(1, 1, 1, false);
            main.button_Stop.PerformClick();
            Assert.That(popUp.MainTimer.Enabled, Is.False);
            Assert.That(TextOf(popUp, "TimerLabel"), Is.EqualTo("Timer Off"));
            Assert.That(main.notifyIcon.Icon.Size, Is.EqualTo(Properties.Resources.Breaker_Stop_Tray.Size), "tray icon");
            Assert.That(main.groupBox_SetUp.Enabled, Is.True);
            Assert.That(main.button_Stop.Enabled, Is.False);
        }

        [Test]
        public void SaveFormRefusesIllegalNamesAndKeepsTheSentinelOnCancel()
        {
            SaveForm saveForm = new SaveForm();
            // Shown modelessly, so the dialog timer can answer the modal form it opens on accept.
            saveForm.Show();
            // The slash is not allowed in a file name.
            saveForm.Controls.Find("textBox_Name", true)[0].Text = "a/b";
            bool refused = false;
            // Any modal non-message form opened by accept counts as the refusal and is closed.
            answer = form => { refused = true; form.Close(); };
            ((Button)saveForm.AcceptButton).PerformClick();
            Assert.That(refused, Is.True);
            // A refused name leaves FileName at its initial value and keeps the form open.
            Assert.That(saveForm.FileName, Is.EqualTo("Agbdlcid"));
            Assert.That(saveForm.Visible, Is.True);
            ((Button)saveForm.CancelButton).PerformClick();
            Assert.That(saveForm.FileName, Is.EqualTo("Agbdlcid"));
        }

        [Test]
        public void SavedPatternLoadsBack()
        {
            // The file is deleted in finally so a failed assertion leaves nothing behind.
            string file = Path.Combine(Main.PatternFolder, "focus.txt");
            main.dataGridView_Pattern.Rows.Add(0, 50, 0, 10);
            main.dataGridView_Pattern.Rows.Add(1, 30, 0, 20);
            // The save click opens a modal form; this fills in the name and accepts it.
            answer = form =>
            {
                form.Controls.Find("textBox_Name", true)[0].Text = "focus";
                ((Button)form.AcceptButton).PerformClick();
            };
            try
            {
                main.button_SavePattern.PerformClick();
                // Each row is written as its cells joined by spaces, one line per row.
                Assert.That(File.ReadAllText(file), Is.EqualTo("0 50 0 10" + Environment.NewLine + "1 30 0 20" + Environment.NewLine));
                main.dataGridView_Pattern.Rows.Clear();
                // Selecting a saved name loads that file back into the grid.
                main.comboBox_Patterns.SelectedItem = "focus";
                // The grid's blank new-entry row is left out of the comparison.
                Assert.That(main.dataGridView_Pattern.Rows.Cast<DataGridViewRow>().Where(r => !r.IsNewRow)
                    .Select(r => string.Join(" ", r.Cells.Cast<DataGridViewCell>().Select(c => c.Value))),
                    Is.EqualTo(new[] { "0 50 0 10", "1 30 0 20" }));
            }
            finally
            {
                File.Delete(file);
            }
        }

        [Test]
        public void PositionAndOpacityPlaceAndFadeThePopUpAndThePhaseMessage()
        {
            Rectangle screen = Screen.PrimaryScreen.Bounds;
            main.comboBox_Position.SelectedItem = "Top";
            main.numericUpDown_Opacity.Value = 50;
            // Choosing a position stores it in the settings at once.
            Assert.That(Properties.Settings.Default.Position, Is.EqualTo("Top"));
            Start(1, 1, 1, true);
            // For Top the pop-up sits 5 px from the right edge at y 45: on a 1920 px wide screen
            // with a 300 px pop-up, Left is 1615.
            Assert.That(new[] { popUp.Left, popUp.Top }, Is.EqualTo(new[] { screen.Width - popUp.Width - 5, 45 }));
            // Opacity 50 percent becomes Form.Opacity 0.5.
            Assert.That(popUp.Opacity, Is.EqualTo(0.5));
            main.comboBox_Position.SelectedItem = "Left";
            // Changing the position while running moves the pop-up at once: x 65, bottom 5 px
            // above the screen edge.
            Assert.That(new[] { popUp.Left, popUp.Top }, Is.EqualTo(new[] { 65, screen.Height - popUp.Height - 5 }));
            EndPhase();
            // The new form only supplies MessageForm's default Height, since the recorded message
            // is already closed.
            MessageForm sample = new MessageForm();
            Assert.That(new[] { messages[0].Item2, messages[0].Item3 }, Is.EqualTo(new[] { 65, screen.Height - sample.Height - 5 }));
        }
    }
}
