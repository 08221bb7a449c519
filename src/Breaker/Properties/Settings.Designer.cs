namespace Breaker.Properties
{
    /// <summary>
    /// User-scoped settings of the pop-up and the language, saved by the main window. Defaults
    /// stand in App.config.
    /// </summary>
    [global::System.Runtime.CompilerServices.CompilerGeneratedAttribute()]
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "11.0.0.0")]
    internal sealed partial class Settings : global::System.Configuration.ApplicationSettingsBase
    {
        private static Settings defaultInstance = ((Settings)(global::System.Configuration.ApplicationSettingsBase.Synchronized(new Settings())));

        public static Settings Default
        {
            get { return defaultInstance; }
        }

        /// <summary>A culture name, such as en-US.</summary>
        [global::System.Configuration.UserScopedSettingAttribute()]
        [global::System.Configuration.DefaultSettingValueAttribute("en-US")]
        public string Language
        {
            get { return ((string)(this["Language"])); }
            set { this["Language"] = value; }
        }

        /// <summary>Where the pop-up and the phase message stand: Bottom, Top, Left or Right.</summary>
        [global::System.Configuration.UserScopedSettingAttribute()]
        [global::System.Configuration.DefaultSettingValueAttribute("Bottom")]
        public string Position
        {
            get { return ((string)(this["Position"])); }
            set { this["Position"] = value; }
        }

        /// <summary>The pop-up's opacity in percent.</summary>
        [global::System.Configuration.UserScopedSettingAttribute()]
        [global::System.Configuration.DefaultSettingValueAttribute("100")]
        public int Opacity
        {
            get { return ((int)(this["Opacity"])); }
            set { this["Opacity"] = value; }
        }

        /// <summary>Keeps the pop-up shown instead of hiding it after 3 s.</summary>
        [global::System.Configuration.UserScopedSettingAttribute()]
        [global::System.Configuration.DefaultSettingValueAttribute("False")]
        public bool KeepPopUp
        {
            get { return ((bool)(this["KeepPopUp"])); }
            set { this["KeepPopUp"] = value; }
        }
    }
}
