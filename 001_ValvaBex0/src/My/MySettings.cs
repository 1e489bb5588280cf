/*
 * Persists the browser's preferences through ApplicationSettingsBase: every property reads and
 * writes the base indexer under its own name and casts the result to string, Color or bool, and
 * each falls back to its DefaultSettingValue until a stored value exists. One shared instance,
 * reached as Default or as MySettingsProperty.Settings, is the object the windows read and the
 * tests edit. Edits stay in memory until Save, and Reload throws away unsaved edits and rereads
 * the store. Before each save, OnSettingsSaving touches every value so all of them are written.
 */
namespace ValvaBex._0.My {
    
    
    /// <summary>
    /// The browser's stored settings, all user-scoped. The gadget and search flags are kept as
    /// "True" or "False" text, since the windows read them with Conversions.ToBoolean.
    /// </summary>
    internal sealed partial class MySettings : System.Configuration.ApplicationSettingsBase {
        
        /// <summary>
        /// Built once, when the type is first used. Synchronized flags it so access to its values
        /// is locked, and hands the same object back, which is why the cast to MySettings holds.
        /// </summary>
        private static MySettings defaultInstance = ((MySettings)(System.Configuration.ApplicationSettingsBase.Synchronized(new MySettings())));
        
        public static MySettings Default {
            get {
                return defaultInstance;
            }
        }
        
        // Mono saves a value that was only read, never set, as empty text, so each is set to itself first.
        protected override void OnSettingsSaving(object sender, System.ComponentModel.CancelEventArgs e) {
            // Writing PropertyValue back through its setter marks the entry as changed, so the
            // save includes it even when it still holds its default. The loop has to run before
            // the base call, which raises SettingsSaving and may cancel.
            foreach (System.Configuration.SettingsPropertyValue value in this.PropertyValues) {
                value.PropertyValue = value.PropertyValue;
            }
            base.OnSettingsSaving(sender, e);
        }
        
        /// <summary>
        /// The address the browser opens at start and on Home. The Settings window shows it in
        /// TextBox1, and its Button2 stores a new one.
        /// </summary>
        [System.Configuration.UserScopedSettingAttribute()]
        [System.Configuration.DefaultSettingValueAttribute("about:blank")]
        public string home {
            get {
                return ((string)(this["home"]));
            }
            set {
                this["home"] = value;
            }
        }
        
        /// <summary>
        /// ckbx1, ckbx2 and ckbx3 back the Settings window's CheckBox1 to CheckBox3. "False" in
        /// ckbx1 hides Form1's clock TextBox1, in ckbx2 its Button11, and in ckbx3 the search
        /// buttons and ComboBox2.
        /// </summary>
        [System.Configuration.UserScopedSettingAttribute()]
        [System.Configuration.DefaultSettingValueAttribute("True")]
        public string ckbx1 {
            get {
                return ((string)(this["ckbx1"]));
            }
            set {
                this["ckbx1"] = value;
            }
        }
        
        [System.Configuration.UserScopedSettingAttribute()]
        [System.Configuration.DefaultSettingValueAttribute("True")]
        public string ckbx2 {
            get {
                return ((string)(this["ckbx2"]));
            }
            set {
                this["ckbx2"] = value;
            }
        }
        
        [System.Configuration.UserScopedSettingAttribute()]
        [System.Configuration.DefaultSettingValueAttribute("True")]
        public string ckbx3 {
            get {
                return ((string)(this["ckbx3"]));
            }
            set {
                this["ckbx3"] = value;
            }
        }
        
        [System.Configuration.UserScopedSettingAttribute()]
        [System.Configuration.DefaultSettingValueAttribute("True")]
        public string visbl1 {
            get {
                return ((string)(this["visbl1"]));
            }
            set {
                this["visbl1"] = value;
            }
        }
        
        [System.Configuration.UserScopedSettingAttribute()]
        [System.Configuration.DefaultSettingValueAttribute("True")]
        public string visbl2 {
            get {
                return ((string)(this["visbl2"]));
            }
            set {
                this["visbl2"] = value;
            }
        }
        
        [System.Configuration.UserScopedSettingAttribute()]
        [System.Configuration.DefaultSettingValueAttribute("True")]
        public string visbl3 {
            get {
                return ((string)(this["visbl3"]));
            }
            set {
                this["visbl3"] = value;
            }
        }
        
        /// <summary>
        /// One of the three radio flags is "True" by default, matching a group where one button is
        /// checked. The Settings window checks RadioButton1 to RadioButton3 from them when it
        /// opens.
        /// </summary>
        [System.Configuration.UserScopedSettingAttribute()]
        [System.Configuration.DefaultSettingValueAttribute("True")]
        public string rdobn1 {
            get {
                return ((string)(this["rdobn1"]));
            }
            set {
                this["rdobn1"] = value;
            }
        }
        
        [System.Configuration.UserScopedSettingAttribute()]
        [System.Configuration.DefaultSettingValueAttribute("False")]
        public string rdobn2 {
            get {
                return ((string)(this["rdobn2"]));
            }
            set {
                this["rdobn2"] = value;
            }
        }
        
        [System.Configuration.UserScopedSettingAttribute()]
        [System.Configuration.DefaultSettingValueAttribute("False")]
        public string rdobn3 {
            get {
                return ((string)(this["rdobn3"]));
            }
            set {
                this["rdobn3"] = value;
            }
        }
        
        /// <summary>
        /// visible1 to visible3 choose which of Form1's search buttons, Button12 to Button14, is
        /// shown; by default only Button12. Picking RadioButton2 leaves only visible2's button
        /// shown, and this lasts across a restart.
        /// </summary>
        [System.Configuration.UserScopedSettingAttribute()]
        [System.Configuration.DefaultSettingValueAttribute("True")]
        public string visible1 {
            get {
                return ((string)(this["visible1"]));
            }
            set {
                this["visible1"] = value;
            }
        }
        
        [System.Configuration.UserScopedSettingAttribute()]
        [System.Configuration.DefaultSettingValueAttribute("False")]
        public string visible2 {
            get {
                return ((string)(this["visible2"]));
            }
            set {
                this["visible2"] = value;
            }
        }
        
        [System.Configuration.UserScopedSettingAttribute()]
        [System.Configuration.DefaultSettingValueAttribute("False")]
        public string visible3 {
            get {
                return ((string)(this["visible3"]));
            }
            set {
                this["visible3"] = value;
            }
        }
        
        /// <summary>
        /// Colours are stored as text and turned back into Color by its type converter, so "Gray"
        /// names Color.Gray. brwsrbg colours Form1's Panel1 and its buttons.
        /// </summary>
        [System.Configuration.UserScopedSettingAttribute()]
        [System.Configuration.DefaultSettingValueAttribute("Gray")]
        public System.Drawing.Color brwsrbg {
            get {
                return ((System.Drawing.Color)(this["brwsrbg"]));
            }
            set {
                this["brwsrbg"] = value;
            }
        }
        
        /// <summary>
        /// Back colour of the Settings window and of its menu items, read when that window opens.
        /// </summary>
        [System.Configuration.UserScopedSettingAttribute()]
        [System.Configuration.DefaultSettingValueAttribute("Gray")]
        public System.Drawing.Color stng {
            get {
                return ((System.Drawing.Color)(this["stng"]));
            }
            set {
                this["stng"] = value;
            }
        }
        
        [System.Configuration.UserScopedSettingAttribute()]
        [System.Configuration.DefaultSettingValueAttribute("Gray")]
        public System.Drawing.Color HTML {
            get {
                return ((System.Drawing.Color)(this["HTML"]));
            }
            set {
                this["HTML"] = value;
            }
        }
        
        [System.Configuration.UserScopedSettingAttribute()]
        [System.Configuration.DefaultSettingValueAttribute("Gray")]
        public System.Drawing.Color hstry {
            get {
                return ((System.Drawing.Color)(this["hstry"]));
            }
            set {
                this["hstry"] = value;
            }
        }
        
        [System.Configuration.UserScopedSettingAttribute()]
        [System.Configuration.DefaultSettingValueAttribute("Gray")]
        public System.Drawing.Color bkmks {
            get {
                return ((System.Drawing.Color)(this["bkmks"]));
            }
            set {
                this["bkmks"] = value;
            }
        }
        
        [System.Configuration.UserScopedSettingAttribute()]
        [System.Configuration.DefaultSettingValueAttribute("True")]
        public string search {
            get {
                return ((string)(this["search"]));
            }
            set {
                this["search"] = value;
            }
        }
        
        /// <summary>
        /// Unlike the other flags this one is typed bool, so it needs no text conversion when read.
        /// </summary>
        [System.Configuration.UserScopedSettingAttribute()]
        [System.Configuration.DefaultSettingValueAttribute("False")]
        public bool check4updates {
            get {
                return ((bool)(this["check4updates"]));
            }
            set {
                this["check4updates"] = value;
            }
        }
    }
    
    /// <summary>
    /// Another path to the same Default instance. The windows' Load handlers use this one and the
    /// tests use Default, so both see the same edits.
    /// </summary>
    internal static class MySettingsProperty {
        
        internal static MySettings Settings {
            get {
                return MySettings.Default;
            }
        }
    }
}
