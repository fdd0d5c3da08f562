/*
 * Keeps the caller demo's user-scoped settings in the ApplicationSettingsBase store and hands out
 * one shared instance through Default. Each property reads and writes its value under a string key
 * and casts it back to its type. If nothing has been saved, the DefaultSettingValue attributes
 * apply: an empty port, address 1, interval 10 and delay 0.
 */
namespace QQSCallerDemo.Properties
{
    /// <summary>
    /// 用户配置：串口、叫号器地址、扫描间隔和响应延迟，关闭窗口时保存
    /// </summary>
    internal sealed class Settings : global::System.Configuration.ApplicationSettingsBase
    {
        /// <summary>
        /// Synchronized wraps the instance so that reads and writes from several threads are
        /// serialized.
        /// </summary>
        private static Settings defaultInstance = ((Settings)(global::System.Configuration.ApplicationSettingsBase.Synchronized(new Settings())));

        public static Settings Default
        {
            get { return defaultInstance; }
        }

        [global::System.Configuration.UserScopedSettingAttribute()]
        [global::System.Configuration.DefaultSettingValueAttribute("")]
        public string SerialPort
        {
            // The key string must match the property name, or the indexer finds no such setting.
            get { return ((string)(this["SerialPort"])); }
            set { this["SerialPort"] = value; }
        }

        [global::System.Configuration.UserScopedSettingAttribute()]
        [global::System.Configuration.DefaultSettingValueAttribute("1")]
        public decimal CallerAddress
        {
            // Decimal is the type of NumericUpDown.Value, so a bound control's value is stored
            // without conversion.
            get { return ((decimal)(this["CallerAddress"])); }
            set { this["CallerAddress"] = value; }
        }

        [global::System.Configuration.UserScopedSettingAttribute()]
        [global::System.Configuration.DefaultSettingValueAttribute("10")]
        public decimal ScanInterval
        {
            get { return ((decimal)(this["ScanInterval"])); }
            set { this["ScanInterval"] = value; }
        }

        [global::System.Configuration.UserScopedSettingAttribute()]
        [global::System.Configuration.DefaultSettingValueAttribute("0")]
        public decimal RespondDelay
        {
            get { return ((decimal)(this["RespondDelay"])); }
            set { this["RespondDelay"] = value; }
        }
    }
}
