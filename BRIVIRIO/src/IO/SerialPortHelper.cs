/*
 * Reports the device names returned by a WMI query and whether a given COM port name is among
 * them. Each call runs the query again; nothing is cached.
 */
using System.Collections.Generic;
using System.Management;
using System.Text.RegularExpressions;

namespace BRIVIRIO.IO
{
    /// <summary>
    /// シリアルポート関連を補助する静的クラスです。
    /// </summary>
    public static class SerialPortHelper
    {
        /// <summary>
        /// COMポート番号がが既に使われているか調べます。
        /// </summary>
        /// <param name="comPortNumber">COMポート番号N</param>
        /// <returns>使われているかどうか</returns>
        public static bool ValidateUsed(int comPortNumber)
        {
            // The number becomes "COM" plus its digits, so 3 gives "COM3".
            return ValidateUsed("COM" + comPortNumber);
        }

        /// <summary>
        /// 指定したCOMポートが既に使われているか調べます。
        /// </summary>
        /// <param name="comPortName">COMポートの名前</param>
        /// <returns>使われているかどうか</returns>
        public static bool ValidateUsed(string comPortName)
        {
            // Contains compares whole strings, so the result is true only when some device name
            // equals the port name exactly.
            return GetUsedComPorts().Contains(comPortName);
        }

        /// <summary>
        /// 使われているCOMポートの名前の一覧を取得します。
        /// </summary>
        /// <returns>COMポートの名前</returns>
        public static List<string> GetUsedComPorts()
        {
            var _managementClass = new ManagementClass("Win32_PnP");
            var _managementObjectCollection = _managementClass.GetInstances();

            // An empty pattern matches every string, so every non-null Name is collected.
            var _r = new Regex("");
            var _ret = new List<string>();
            foreach (ManagementObject _queryObj in _managementObjectCollection)
            {
                var _val = _queryObj.GetPropertyValue("Name");
                if (_val == null) { continue; }
                var _name = _val.ToString();
                if (_r.IsMatch(_name))
                {
                    _ret.Add(_name);
                }
            }

            return _ret;
        }
    }
}
