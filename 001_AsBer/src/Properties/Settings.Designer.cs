namespace AsBer.Properties {
    
    
    [global::System.Runtime.CompilerServices.CompilerGeneratedAttribute()]
    [global::System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "17.5.0.0")]
    internal sealed partial class Settings : global::System.Configuration.ApplicationSettingsBase {
        
        private static Settings defaultInstance = ((Settings)(global::System.Configuration.ApplicationSettingsBase.Synchronized(new Settings())));
        
        public static Settings Default => defaultInstance;
        
        [global::System.Configuration.UserScopedSettingAttribute()]
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        public global::ZenmeVia.Helpers.ObratorRadFormSettings MGAFormSettings {
            get => ((global::ZenmeVia.Helpers.ObratorRadFormSettings)(this["MGAFormSettings"]));
            set => this["MGAFormSettings"] = value;
        }
        
        [global::System.Configuration.UserScopedSettingAttribute()]
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        public global::ZenmeVia.Helpers.ObratorRadFormSettings MainFormSettings {
            get => ((global::ZenmeVia.Helpers.ObratorRadFormSettings)(this["MainFormSettings"]));
            set => this["MainFormSettings"] = value;
        }

        [global::System.Configuration.UserScopedSettingAttribute()]
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        public global::ZenmeVia.Helpers.ObratorRadFormSettings LEZuordnungFormSettings {
            get => ((global::ZenmeVia.Helpers.ObratorRadFormSettings)(this["LEZuordnungFormSettings"]));
            set => this["LEZuordnungFormSettings"] = value;
        }

        [global::System.Configuration.UserScopedSettingAttribute()]
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        public global::ZenmeVia.Helpers.ObratorRadFormSettings SchichtdickeFormSettings {
            get => ((global::ZenmeVia.Helpers.ObratorRadFormSettings)(this["SchichtdickeFormSettings"]));
            set => this["SchichtdickeFormSettings"] = value;
        }

        [global::System.Configuration.UserScopedSettingAttribute()]
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        public global::ZenmeVia.Helpers.ObratorRadFormSettings SchichtdickeZusammenfassungFormSettings {
            get => ((global::ZenmeVia.Helpers.ObratorRadFormSettings)(this["SchichtdickeZusammenfassungFormSettings"]));
            set => this["SchichtdickeZusammenfassungFormSettings"] = value;
        }
    
        [global::System.Configuration.UserScopedSettingAttribute()]
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        public global::ZenmeVia.Helpers.ObratorRadFormSettings QualitaetsabzuegeZusammenfassungFormSettings {
            get => ((global::ZenmeVia.Helpers.ObratorRadFormSettings)(this["QualitaetsabzuegeZusammenfassungFormSettings"]));
            set => this["QualitaetsabzuegeZusammenfassungFormSettings"] = value;
        }
        
        [global::System.Configuration.UserScopedSettingAttribute()]
        [global::System.Diagnostics.DebuggerNonUserCodeAttribute()]
        public global::AsBer.Helpers.Usersettings.PDFFormSettings PDFSettings {
            get => ((global::AsBer.Helpers.Usersettings.PDFFormSettings)(this["PDFSettings"]));
            set => this["PDFSettings"] = value;
        }
    }
}
