// Application settings of CandyWrapper: the SOAP URL that a new sugarsoap proxy starts with.
namespace CandyWrapper.Properties {
    using System.Configuration;

    internal sealed partial class Settings : ApplicationSettingsBase {
        private static Settings defaultInstance = ((Settings)(Synchronized(new Settings())));

        public static Settings Default {
            get { return defaultInstance; }
        }

        [ApplicationScopedSetting()]
        [SpecialSetting(SpecialSetting.WebServiceUrl)]
        [DefaultSettingValue("http://localhost/sugarcrm/soap.php")]
        public string CandyWrapper_SugarCRM_sugarsoap {
            get { return ((string)(this["CandyWrapper_SugarCRM_sugarsoap"])); }
        }
    }
}
