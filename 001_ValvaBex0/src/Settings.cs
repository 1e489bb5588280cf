/*
 * Lets the user change the browser's colors, gadgets and homepage from a settings window, and
 * keeps each choice in My.Settings. Settings_Load copies stored values into the controls. The
 * designer's property setters wire the CheckedChanged handlers, so when Load changes a checkbox or
 * radio button, the same handler runs as for a click, and that handler shows or hides controls on
 * Form1. Each theme menu handler pushes one Color to Form1, this form and the HTML, History and
 * Bookmarks forms, and records it under several setting keys. Booleans are stored as the strings
 * from Conversions.ToString and read back with Conversions.ToBoolean; most changes reach disk when
 * this form closes.
 */
namespace ValvaBex._0 {
    using System;
    using Microsoft.VisualBasic;
    using Microsoft.VisualBasic.CompilerServices;
    
    
    public partial class Settings : System.Windows.Forms.Form {
        
        /// <summary>
        /// Mirrors this checkbox onto the visibility of Form1.TextBox1 and records the state in
        /// ckbx1 as "True" or "False". The two ifs test opposite conditions, so exactly one branch
        /// runs for each event. Nothing is saved here; the value is written by
        /// Settings_FormClosing.
        /// </summary>
        private void CheckBox1_CheckedChanged(object sender, System.EventArgs e) {
            if (this.CheckBox1.Checked) {
                ValvaBex._0.My.MyProject.Forms.Form1.TextBox1.Show();
                ValvaBex._0.My.MySettingsProperty.Settings.ckbx1 = Conversions.ToString(true);
            }

            if (!this.CheckBox1.Checked) {
                ValvaBex._0.My.MyProject.Forms.Form1.TextBox1.Hide();
                ValvaBex._0.My.MySettingsProperty.Settings.ckbx1 = Conversions.ToString(false);
            }
        }

        /// <summary>
        /// Same pattern as CheckBox1_CheckedChanged, but it toggles Form1.Button11 and stores the
        /// state in ckbx2. The value is written to disk only when the form closes.
        /// </summary>
        private void CheckBox2_CheckedChanged(object sender, System.EventArgs e) {
            if (this.CheckBox2.Checked) {
                ValvaBex._0.My.MyProject.Forms.Form1.Button11.Show();
                ValvaBex._0.My.MySettingsProperty.Settings.ckbx2 = Conversions.ToString(true);
            }

            if (!this.CheckBox2.Checked) {
                ValvaBex._0.My.MyProject.Forms.Form1.Button11.Hide();
                ValvaBex._0.My.MySettingsProperty.Settings.ckbx2 = Conversions.ToString(false);
            }
        }
        
        /// <summary>
        /// Persists every setting changed since the last save, including theme colors, homepage and
        /// checkbox states, which their own handlers do not save. Button1_Click, Button3_Click and
        /// LinkLabel1_LinkClicked all call Close, so all three pass through here.
        /// </summary>
        private void Settings_FormClosing(object sender, System.Windows.Forms.FormClosingEventArgs e) {
            ValvaBex._0.My.MySettingsProperty.Settings.Save();
        }
        
        /// <summary>
        /// Restores the form from settings. The order matters because each assignment to Checked
        /// raises the designer-wired handler whenever the value changes. Example with ckbx3 "True"
        /// and rdobn2 "True": setting CheckBox3 runs CheckBox3_CheckedChanged, which shows Form1's
        /// Button12..14 and sets visbl1..3 to "True". Setting RadioButton2 then runs
        /// RadioButton2_CheckedChanged, which leaves only Button13 visible, sets visible2 and
        /// saves. The later lines then reapply visbl and visible. Stored text that
        /// Conversions.ToBoolean cannot read as a boolean or number throws here.
        /// </summary>
        private void Settings_Load(object sender, System.EventArgs e) {
            // Only this form and its menu items take the stored color stng; this method sets no
            // color on Form1 or on the other forms.
            this.BackColor = ValvaBex._0.My.MySettingsProperty.Settings.stng;
            this.MenuStrip1.BackColor = ValvaBex._0.My.MySettingsProperty.Settings.stng;
            this.DafaultToolStripMenuItem.BackColor = ValvaBex._0.My.MySettingsProperty.Settings.stng;
            this.BlueToolStripMenuItem.BackColor = ValvaBex._0.My.MySettingsProperty.Settings.stng;
            this.MaroonToolStripMenuItem.BackColor = ValvaBex._0.My.MySettingsProperty.Settings.stng;
            this.LimeGreenToolStripMenuItem.BackColor = ValvaBex._0.My.MySettingsProperty.Settings.stng;
            this.HunterGreenToolStripMenuItem.BackColor = ValvaBex._0.My.MySettingsProperty.Settings.stng;
            // The designer leaves the checkboxes unchecked. A stored "True" therefore raises the
            // matching handler and updates Form1, while a stored "False" changes nothing and
            // leaves Form1 as it was.
            this.CheckBox1.Checked = Conversions.ToBoolean(ValvaBex._0.My.MySettingsProperty.Settings.ckbx1);
            this.CheckBox2.Checked = Conversions.ToBoolean(ValvaBex._0.My.MySettingsProperty.Settings.ckbx2);
            this.CheckBox3.Checked = Conversions.ToBoolean(ValvaBex._0.My.MySettingsProperty.Settings.ckbx3);
            // Each radio button set to true runs its handler, which unchecks the other two and
            // saves at once. If more than one rdobn value were "True", the last one assigned here
            // would stay checked: RadioButton3 over RadioButton2 over RadioButton1.
            this.RadioButton1.Checked = Conversions.ToBoolean(ValvaBex._0.My.MySettingsProperty.Settings.rdobn1);
            this.RadioButton2.Checked = Conversions.ToBoolean(ValvaBex._0.My.MySettingsProperty.Settings.rdobn2);
            this.RadioButton3.Checked = Conversions.ToBoolean(ValvaBex._0.My.MySettingsProperty.Settings.rdobn3);
            // These lines run after the Checked assignments, so a radio button hidden here keeps
            // the state restored above.
            this.RadioButton1.Visible = Conversions.ToBoolean(ValvaBex._0.My.MySettingsProperty.Settings.visbl1);
            this.RadioButton2.Visible = Conversions.ToBoolean(ValvaBex._0.My.MySettingsProperty.Settings.visbl2);
            this.RadioButton3.Visible = Conversions.ToBoolean(ValvaBex._0.My.MySettingsProperty.Settings.visbl3);
            // These lines run after the radio handlers above and show on Form1 the engine buttons
            // that visible1..3 keep, as Form1_Load does.
            ValvaBex._0.My.MyProject.Forms.Form1.Button12.Visible = Conversions.ToBoolean(ValvaBex._0.My.MySettingsProperty.Settings.visible1);
            ValvaBex._0.My.MyProject.Forms.Form1.Button13.Visible = Conversions.ToBoolean(ValvaBex._0.My.MySettingsProperty.Settings.visible2);
            ValvaBex._0.My.MyProject.Forms.Form1.Button14.Visible = Conversions.ToBoolean(ValvaBex._0.My.MySettingsProperty.Settings.visible3);
            // The text box shows the stored homepage; editing it has no effect until Button2_Click
            // copies the text into home.
            this.TextBox1.Text = ValvaBex._0.My.MySettingsProperty.Settings.home;
        }
        
        /// <summary>
        /// Close raises FormClosing, which already calls Save, so this call writes the same values
        /// a second time.
        /// </summary>
        private void Button1_Click(object sender, System.EventArgs e) {
            this.Close();
            ValvaBex._0.My.MySettingsProperty.Settings.Save();
        }
        
        /// <summary>
        /// Default theme with Color.Gray. Each theme handler writes one color to Form1.Panel1,
        /// Form1.Button1..7, this form, its menu strip, the five theme items, and the HTML, History
        /// and Bookmarks forms. It then stores the color in brwsrbg, stng, HTML, hstry and bkmks.
        /// No Save is called, so the theme persists only once this form closes. A new theme needs
        /// the same full set of assignments to stay in step with the others.
        /// </summary>
        private void DefaultToolStripMenuItem_Click(object sender, System.EventArgs e) {
            ValvaBex._0.My.MyProject.Forms.Form1.Panel1.BackColor = System.Drawing.Color.Gray;
            ValvaBex._0.My.MyProject.Forms.Form1.Button1.BackColor = System.Drawing.Color.Gray;
            ValvaBex._0.My.MyProject.Forms.Form1.Button2.BackColor = System.Drawing.Color.Gray;
            ValvaBex._0.My.MyProject.Forms.Form1.Button3.BackColor = System.Drawing.Color.Gray;
            ValvaBex._0.My.MyProject.Forms.Form1.Button4.BackColor = System.Drawing.Color.Gray;
            ValvaBex._0.My.MyProject.Forms.Form1.Button5.BackColor = System.Drawing.Color.Gray;
            ValvaBex._0.My.MyProject.Forms.Form1.Button6.BackColor = System.Drawing.Color.Gray;
            ValvaBex._0.My.MyProject.Forms.Form1.Button7.BackColor = System.Drawing.Color.Gray;
            // brwsrbg gets the same color just given to Form1's panel and buttons.
            ValvaBex._0.My.MySettingsProperty.Settings.brwsrbg = System.Drawing.Color.Gray;
            this.BackColor = System.Drawing.Color.Gray;
            this.MenuStrip1.BackColor = System.Drawing.Color.Gray;
            this.DafaultToolStripMenuItem.BackColor = System.Drawing.Color.Gray;
            this.BlueToolStripMenuItem.BackColor = System.Drawing.Color.Gray;
            this.MaroonToolStripMenuItem.BackColor = System.Drawing.Color.Gray;
            this.LimeGreenToolStripMenuItem.BackColor = System.Drawing.Color.Gray;
            this.HunterGreenToolStripMenuItem.BackColor = System.Drawing.Color.Gray;
            // stng is the key Settings_Load reads to color this form and its menu the next time it
            // opens.
            ValvaBex._0.My.MySettingsProperty.Settings.stng = System.Drawing.Color.Gray;
            // The My.Forms properties return each form's default instance and create it on first
            // access, so these forms are colored even if they have not been shown yet.
            ValvaBex._0.My.MyProject.Forms.HTML.BackColor = System.Drawing.Color.Gray;
            ValvaBex._0.My.MySettingsProperty.Settings.HTML = System.Drawing.Color.Gray;
            ValvaBex._0.My.MyProject.Forms.History.BackColor = System.Drawing.Color.Gray;
            ValvaBex._0.My.MySettingsProperty.Settings.hstry = System.Drawing.Color.Gray;
            ValvaBex._0.My.MyProject.Forms.Bookmarks.BackColor = System.Drawing.Color.Gray;
            ValvaBex._0.My.MySettingsProperty.Settings.bkmks = System.Drawing.Color.Gray;
        }
        
        /// <summary>
        /// The Blue item applies Color.DarkBlue rather than Color.Blue, to every target and to all
        /// five stored keys.
        /// </summary>
        private void BlueToolStripMenuItem_Click(object sender, System.EventArgs e) {
            ValvaBex._0.My.MyProject.Forms.Form1.Panel1.BackColor = System.Drawing.Color.DarkBlue;
            ValvaBex._0.My.MyProject.Forms.Form1.Button1.BackColor = System.Drawing.Color.DarkBlue;
            ValvaBex._0.My.MyProject.Forms.Form1.Button2.BackColor = System.Drawing.Color.DarkBlue;
            ValvaBex._0.My.MyProject.Forms.Form1.Button3.BackColor = System.Drawing.Color.DarkBlue;
            ValvaBex._0.My.MyProject.Forms.Form1.Button4.BackColor = System.Drawing.Color.DarkBlue;
            ValvaBex._0.My.MyProject.Forms.Form1.Button5.BackColor = System.Drawing.Color.DarkBlue;
            ValvaBex._0.My.MyProject.Forms.Form1.Button6.BackColor = System.Drawing.Color.DarkBlue;
            ValvaBex._0.My.MyProject.Forms.Form1.Button7.BackColor = System.Drawing.Color.DarkBlue;
            ValvaBex._0.My.MySettingsProperty.Settings.brwsrbg = System.Drawing.Color.DarkBlue;
            this.BackColor = System.Drawing.Color.DarkBlue;
            this.MenuStrip1.BackColor = System.Drawing.Color.DarkBlue;
            this.DafaultToolStripMenuItem.BackColor = System.Drawing.Color.DarkBlue;
            this.BlueToolStripMenuItem.BackColor = System.Drawing.Color.DarkBlue;
            this.MaroonToolStripMenuItem.BackColor = System.Drawing.Color.DarkBlue;
            this.LimeGreenToolStripMenuItem.BackColor = System.Drawing.Color.DarkBlue;
            this.HunterGreenToolStripMenuItem.BackColor = System.Drawing.Color.DarkBlue;
            ValvaBex._0.My.MySettingsProperty.Settings.stng = System.Drawing.Color.DarkBlue;
            ValvaBex._0.My.MyProject.Forms.HTML.BackColor = System.Drawing.Color.DarkBlue;
            ValvaBex._0.My.MySettingsProperty.Settings.HTML = System.Drawing.Color.DarkBlue;
            ValvaBex._0.My.MyProject.Forms.History.BackColor = System.Drawing.Color.DarkBlue;
            ValvaBex._0.My.MySettingsProperty.Settings.hstry = System.Drawing.Color.DarkBlue;
            ValvaBex._0.My.MyProject.Forms.Bookmarks.BackColor = System.Drawing.Color.DarkBlue;
            ValvaBex._0.My.MySettingsProperty.Settings.bkmks = System.Drawing.Color.DarkBlue;
        }
        
        /// <summary>
        /// Maroon theme: Color.Maroon goes to the same controls, forms and keys as in
        /// DefaultToolStripMenuItem_Click.
        /// </summary>
        private void MaroonToolStripMenuItem_Click(object sender, System.EventArgs e) {
            ValvaBex._0.My.MyProject.Forms.Form1.Panel1.BackColor = System.Drawing.Color.Maroon;
            ValvaBex._0.My.MyProject.Forms.Form1.Button1.BackColor = System.Drawing.Color.Maroon;
            ValvaBex._0.My.MyProject.Forms.Form1.Button2.BackColor = System.Drawing.Color.Maroon;
            ValvaBex._0.My.MyProject.Forms.Form1.Button3.BackColor = System.Drawing.Color.Maroon;
            ValvaBex._0.My.MyProject.Forms.Form1.Button4.BackColor = System.Drawing.Color.Maroon;
            ValvaBex._0.My.MyProject.Forms.Form1.Button5.BackColor = System.Drawing.Color.Maroon;
            ValvaBex._0.My.MyProject.Forms.Form1.Button6.BackColor = System.Drawing.Color.Maroon;
            ValvaBex._0.My.MyProject.Forms.Form1.Button7.BackColor = System.Drawing.Color.Maroon;
            ValvaBex._0.My.MySettingsProperty.Settings.brwsrbg = System.Drawing.Color.Maroon;
            this.BackColor = System.Drawing.Color.Maroon;
            this.MenuStrip1.BackColor = System.Drawing.Color.Maroon;
            this.DafaultToolStripMenuItem.BackColor = System.Drawing.Color.Maroon;
            this.BlueToolStripMenuItem.BackColor = System.Drawing.Color.Maroon;
            this.MaroonToolStripMenuItem.BackColor = System.Drawing.Color.Maroon;
            this.LimeGreenToolStripMenuItem.BackColor = System.Drawing.Color.Maroon;
            this.HunterGreenToolStripMenuItem.BackColor = System.Drawing.Color.Maroon;
            ValvaBex._0.My.MySettingsProperty.Settings.stng = System.Drawing.Color.Maroon;
            ValvaBex._0.My.MyProject.Forms.HTML.BackColor = System.Drawing.Color.Maroon;
            ValvaBex._0.My.MySettingsProperty.Settings.HTML = System.Drawing.Color.Maroon;
            ValvaBex._0.My.MyProject.Forms.History.BackColor = System.Drawing.Color.Maroon;
            ValvaBex._0.My.MySettingsProperty.Settings.hstry = System.Drawing.Color.Maroon;
            ValvaBex._0.My.MyProject.Forms.Bookmarks.BackColor = System.Drawing.Color.Maroon;
            ValvaBex._0.My.MySettingsProperty.Settings.bkmks = System.Drawing.Color.Maroon;
        }
        
        /// <summary>
        /// Lime Green theme: Color.LimeGreen goes to the same controls, forms and keys as the other
        /// theme handlers.
        /// </summary>
        private void LimeGreenToolStripMenuItem_Click(object sender, System.EventArgs e) {
            ValvaBex._0.My.MyProject.Forms.Form1.Panel1.BackColor = System.Drawing.Color.LimeGreen;
            ValvaBex._0.My.MyProject.Forms.Form1.Button1.BackColor = System.Drawing.Color.LimeGreen;
            ValvaBex._0.My.MyProject.Forms.Form1.Button2.BackColor = System.Drawing.Color.LimeGreen;
            ValvaBex._0.My.MyProject.Forms.Form1.Button3.BackColor = System.Drawing.Color.LimeGreen;
            ValvaBex._0.My.MyProject.Forms.Form1.Button4.BackColor = System.Drawing.Color.LimeGreen;
            ValvaBex._0.My.MyProject.Forms.Form1.Button5.BackColor = System.Drawing.Color.LimeGreen;
            ValvaBex._0.My.MyProject.Forms.Form1.Button6.BackColor = System.Drawing.Color.LimeGreen;
            ValvaBex._0.My.MyProject.Forms.Form1.Button7.BackColor = System.Drawing.Color.LimeGreen;
            ValvaBex._0.My.MySettingsProperty.Settings.brwsrbg = System.Drawing.Color.LimeGreen;
            this.BackColor = System.Drawing.Color.LimeGreen;
            this.MenuStrip1.BackColor = System.Drawing.Color.LimeGreen;
            this.DafaultToolStripMenuItem.BackColor = System.Drawing.Color.LimeGreen;
            this.BlueToolStripMenuItem.BackColor = System.Drawing.Color.LimeGreen;
            this.MaroonToolStripMenuItem.BackColor = System.Drawing.Color.LimeGreen;
            this.LimeGreenToolStripMenuItem.BackColor = System.Drawing.Color.LimeGreen;
            this.HunterGreenToolStripMenuItem.BackColor = System.Drawing.Color.LimeGreen;
            ValvaBex._0.My.MySettingsProperty.Settings.stng = System.Drawing.Color.LimeGreen;
            ValvaBex._0.My.MyProject.Forms.HTML.BackColor = System.Drawing.Color.LimeGreen;
            ValvaBex._0.My.MySettingsProperty.Settings.HTML = System.Drawing.Color.LimeGreen;
            ValvaBex._0.My.MyProject.Forms.History.BackColor = System.Drawing.Color.LimeGreen;
            ValvaBex._0.My.MySettingsProperty.Settings.hstry = System.Drawing.Color.LimeGreen;
            ValvaBex._0.My.MyProject.Forms.Bookmarks.BackColor = System.Drawing.Color.LimeGreen;
            ValvaBex._0.My.MySettingsProperty.Settings.bkmks = System.Drawing.Color.LimeGreen;
        }
        
        /// <summary>
        /// The Hunter Green item applies Color.DarkGreen. The stored keys get that same value, so
        /// the next Settings_Load colors this form DarkGreen from stng.
        /// </summary>
        private void HunterGreenToolStripMenuItem_Click(object sender, System.EventArgs e) {
            ValvaBex._0.My.MyProject.Forms.Form1.Panel1.BackColor = System.Drawing.Color.DarkGreen;
            ValvaBex._0.My.MyProject.Forms.Form1.Button1.BackColor = System.Drawing.Color.DarkGreen;
            ValvaBex._0.My.MyProject.Forms.Form1.Button2.BackColor = System.Drawing.Color.DarkGreen;
            ValvaBex._0.My.MyProject.Forms.Form1.Button3.BackColor = System.Drawing.Color.DarkGreen;
            ValvaBex._0.My.MyProject.Forms.Form1.Button4.BackColor = System.Drawing.Color.DarkGreen;
            ValvaBex._0.My.MyProject.Forms.Form1.Button5.BackColor = System.Drawing.Color.DarkGreen;
            ValvaBex._0.My.MyProject.Forms.Form1.Button6.BackColor = System.Drawing.Color.DarkGreen;
            ValvaBex._0.My.MyProject.Forms.Form1.Button7.BackColor = System.Drawing.Color.DarkGreen;
            ValvaBex._0.My.MySettingsProperty.Settings.brwsrbg = System.Drawing.Color.DarkGreen;
            this.BackColor = System.Drawing.Color.DarkGreen;
            this.MenuStrip1.BackColor = System.Drawing.Color.DarkGreen;
            this.DafaultToolStripMenuItem.BackColor = System.Drawing.Color.DarkGreen;
            this.BlueToolStripMenuItem.BackColor = System.Drawing.Color.DarkGreen;
            this.MaroonToolStripMenuItem.BackColor = System.Drawing.Color.DarkGreen;
            this.LimeGreenToolStripMenuItem.BackColor = System.Drawing.Color.DarkGreen;
            this.HunterGreenToolStripMenuItem.BackColor = System.Drawing.Color.DarkGreen;
            ValvaBex._0.My.MySettingsProperty.Settings.stng = System.Drawing.Color.DarkGreen;
            ValvaBex._0.My.MyProject.Forms.HTML.BackColor = System.Drawing.Color.DarkGreen;
            ValvaBex._0.My.MySettingsProperty.Settings.HTML = System.Drawing.Color.DarkGreen;
            ValvaBex._0.My.MyProject.Forms.History.BackColor = System.Drawing.Color.DarkGreen;
            ValvaBex._0.My.MySettingsProperty.Settings.hstry = System.Drawing.Color.DarkGreen;
            ValvaBex._0.My.MyProject.Forms.Bookmarks.BackColor = System.Drawing.Color.DarkGreen;
            ValvaBex._0.My.MySettingsProperty.Settings.bkmks = System.Drawing.Color.DarkGreen;
        }
        
        /// <summary>
        /// Stores whatever text is in the box as the homepage, with no checking of its form. The
        /// message box appears before anything is written; home reaches disk only when this form
        /// closes.
        /// </summary>
        private void Button2_Click(object sender, System.EventArgs e) {
            ValvaBex._0.My.MySettingsProperty.Settings.home = this.TextBox1.Text;
            Interaction.MsgBox("Homepage Changed.", Microsoft.VisualBasic.MsgBoxStyle.Information, "New Homepage Set");
        }
        
        /// <summary>
        /// Toggles the search gadget, which is Form1's Button12..14 and ComboBox2 plus this form's
        /// three engine radio buttons. Turning it on saves nothing. Turning it off clears the visbl
        /// and visible flags and saves at once. The rdobn values are kept when it is turned off,
        /// and Settings_Load still restores them and runs the matching radio handler.
        /// </summary>
        private void CheckBox3_CheckedChanged(object sender, System.EventArgs e) {
            if (this.CheckBox3.Checked) {
                ValvaBex._0.My.MyProject.Forms.Form1.Button12.Show();
                ValvaBex._0.My.MyProject.Forms.Form1.Button13.Show();
                ValvaBex._0.My.MyProject.Forms.Form1.Button14.Show();
                ValvaBex._0.My.MyProject.Forms.Form1.ComboBox2.Show();
                ValvaBex._0.My.MySettingsProperty.Settings.ckbx3 = Conversions.ToString(true);
                // visbl1..3 are what Settings_Load uses to restore the radio buttons' visibility.
                // They are all set together, and turning the gadget on shows all three engine
                // buttons until a radio button is clicked.
                ValvaBex._0.My.MySettingsProperty.Settings.visbl1 = Conversions.ToString(true);
                ValvaBex._0.My.MySettingsProperty.Settings.visbl2 = Conversions.ToString(true);
                ValvaBex._0.My.MySettingsProperty.Settings.visbl3 = Conversions.ToString(true);
                this.RadioButton1.Show();
                this.RadioButton2.Show();
                this.RadioButton3.Show();
            }

            if (!this.CheckBox3.Checked) {
                ValvaBex._0.My.MyProject.Forms.Form1.Button12.Hide();
                ValvaBex._0.My.MyProject.Forms.Form1.Button13.Hide();
                ValvaBex._0.My.MyProject.Forms.Form1.Button14.Hide();
                ValvaBex._0.My.MyProject.Forms.Form1.ComboBox2.Hide();
                ValvaBex._0.My.MySettingsProperty.Settings.ckbx3 = Conversions.ToString(false);
                ValvaBex._0.My.MySettingsProperty.Settings.visbl1 = Conversions.ToString(false);
                ValvaBex._0.My.MySettingsProperty.Settings.visbl2 = Conversions.ToString(false);
                ValvaBex._0.My.MySettingsProperty.Settings.visbl3 = Conversions.ToString(false);
                // Clearing visible1..3 means the Form1 lines at the end of Settings_Load will hide
                // all three engine buttons.
                ValvaBex._0.My.MySettingsProperty.Settings.visible1 = Conversions.ToString(false);
                ValvaBex._0.My.MySettingsProperty.Settings.visible2 = Conversions.ToString(false);
                ValvaBex._0.My.MySettingsProperty.Settings.visible3 = Conversions.ToString(false);
                this.RadioButton1.Hide();
                this.RadioButton2.Hide();
                this.RadioButton3.Hide();
                // Only the unchecked branch saves here, so the cleared flags are on disk before
                // the form closes.
                ValvaBex._0.My.MySettingsProperty.Settings.Save();
            }
        }
        
        /// <summary>
        /// Acts only when RadioButton1 becomes checked; the event for losing the check is ignored.
        /// It unchecks the other two explicitly, which raises their handlers, but they do nothing
        /// because those buttons are now unchecked. It then shows only Form1.Button12, records
        /// rdobn1..3 and visible1..3 as "True", "False", "False", and saves at once.
        /// </summary>
        private void RadioButton1_CheckedChanged(object sender, System.EventArgs e) {
            if (this.RadioButton1.Checked) {
                this.RadioButton2.Checked = false;
                this.RadioButton3.Checked = false;
                // BringToFront moves Button12 to the top of its parent's z-order, so it is drawn
                // over Button13 and Button14 if they overlap.
                ValvaBex._0.My.MyProject.Forms.Form1.Button12.BringToFront();
                ValvaBex._0.My.MyProject.Forms.Form1.Button12.Visible = true;
                ValvaBex._0.My.MyProject.Forms.Form1.Button13.Visible = false;
                ValvaBex._0.My.MyProject.Forms.Form1.Button14.Visible = false;
                ValvaBex._0.My.MySettingsProperty.Settings.rdobn1 = Conversions.ToString(true);
                ValvaBex._0.My.MySettingsProperty.Settings.rdobn2 = Conversions.ToString(false);
                ValvaBex._0.My.MySettingsProperty.Settings.rdobn3 = Conversions.ToString(false);
                ValvaBex._0.My.MySettingsProperty.Settings.visible1 = Conversions.ToString(true);
                ValvaBex._0.My.MySettingsProperty.Settings.visible2 = Conversions.ToString(false);
                ValvaBex._0.My.MySettingsProperty.Settings.visible3 = Conversions.ToString(false);
                ValvaBex._0.My.MySettingsProperty.Settings.Save();
            }
        }
        
        /// <summary>
        /// Same steps as RadioButton1_CheckedChanged for the second engine: Button13 is the only
        /// button shown, rdobn2 and visible2 are "True", the rest are "False", and settings are
        /// saved.
        /// </summary>
        private void RadioButton2_CheckedChanged(object sender, System.EventArgs e) {
            if (this.RadioButton2.Checked) {
                this.RadioButton1.Checked = false;
                this.RadioButton3.Checked = false;
                ValvaBex._0.My.MyProject.Forms.Form1.Button13.BringToFront();
                ValvaBex._0.My.MyProject.Forms.Form1.Button12.Visible = false;
                ValvaBex._0.My.MyProject.Forms.Form1.Button13.Visible = true;
                ValvaBex._0.My.MyProject.Forms.Form1.Button14.Visible = false;
                ValvaBex._0.My.MySettingsProperty.Settings.rdobn1 = Conversions.ToString(false);
                ValvaBex._0.My.MySettingsProperty.Settings.rdobn2 = Conversions.ToString(true);
                ValvaBex._0.My.MySettingsProperty.Settings.rdobn3 = Conversions.ToString(false);
                ValvaBex._0.My.MySettingsProperty.Settings.visible1 = Conversions.ToString(false);
                ValvaBex._0.My.MySettingsProperty.Settings.visible2 = Conversions.ToString(true);
                ValvaBex._0.My.MySettingsProperty.Settings.visible3 = Conversions.ToString(false);
                ValvaBex._0.My.MySettingsProperty.Settings.Save();
            }
        }
        
        /// <summary>
        /// Same steps for the third engine: Button14 is the only button shown and brought to front,
        /// rdobn3 and visible3 are "True", and settings are saved at once.
        /// </summary>
        private void RadioButton3_CheckedChanged(object sender, System.EventArgs e) {
            if (this.RadioButton3.Checked) {
                this.RadioButton1.Checked = false;
                this.RadioButton2.Checked = false;
                ValvaBex._0.My.MyProject.Forms.Form1.Button14.BringToFront();
                ValvaBex._0.My.MyProject.Forms.Form1.Button12.Visible = false;
                ValvaBex._0.My.MyProject.Forms.Form1.Button13.Visible = false;
                ValvaBex._0.My.MyProject.Forms.Form1.Button14.Visible = true;
                ValvaBex._0.My.MySettingsProperty.Settings.rdobn1 = Conversions.ToString(false);
                ValvaBex._0.My.MySettingsProperty.Settings.rdobn2 = Conversions.ToString(false);
                ValvaBex._0.My.MySettingsProperty.Settings.rdobn3 = Conversions.ToString(true);
                ValvaBex._0.My.MySettingsProperty.Settings.visible1 = Conversions.ToString(false);
                ValvaBex._0.My.MySettingsProperty.Settings.visible2 = Conversions.ToString(false);
                ValvaBex._0.My.MySettingsProperty.Settings.visible3 = Conversions.ToString(true);
                ValvaBex._0.My.MySettingsProperty.Settings.Save();
            }
        }
        
        /// <summary>
        /// Closes this form and the History, Bookmarks, HTML and Problems forms. It then hides,
        /// refreshes, resizes to 800 by 552 and shows the same Form1 instance; nothing is created
        /// anew. The sleeps run on the UI thread, so the window stops responding for 5000 + 1000 +
        /// 300 = 6300 ms. The wait cursor set before them is put back to Default at the end.
        /// </summary>
        private void Button3_Click(object sender, System.EventArgs e) {
            // Closing this form first raises Settings_FormClosing, so settings are saved before
            // the other forms close and Form1 is hidden.
            this.Close();
            ValvaBex._0.My.MyProject.Forms.History.Close();
            ValvaBex._0.My.MyProject.Forms.Bookmarks.Close();
            ValvaBex._0.My.MyProject.Forms.HTML.Close();
            ValvaBex._0.My.MyProject.Forms.Problems.Close();
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor;
            System.Threading.Thread.Sleep(5000);
            ValvaBex._0.My.MyProject.Forms.Form1.Hide();
            System.Threading.Thread.Sleep(1000);
            ValvaBex._0.My.MyProject.Forms.Form1.Refresh();
            System.Threading.Thread.Sleep(300);
            // Form1 is given a fixed size of 800 by 552 pixels before it is shown again, whatever
            // size the user had set.
            ValvaBex._0.My.MyProject.Forms.Form1.Width = 800;
            ValvaBex._0.My.MyProject.Forms.Form1.Height = 552;
            ValvaBex._0.My.MyProject.Forms.Form1.Show();
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.Default;
        }
        
        /// <summary>
        /// Opens the Problems form, then closes this one, which saves the settings through
        /// Settings_FormClosing.
        /// </summary>
        private void LinkLabel1_LinkClicked(object sender, System.Windows.Forms.LinkLabelLinkClickedEventArgs e) {
            ValvaBex._0.My.MyProject.Forms.Problems.Show();
            this.Close();
        }
    }
}
