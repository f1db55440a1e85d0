/*
 * Finds products whose model is in a list of target models within an address range. Search pings
 * the range through DeviceSearcher. Then, on a pool thread, it sends the version get command to
 * each responding host over the SocketPool connection for that host and the current port. It keeps
 * hosts whose parsed model is in TargetModels. Probes are sequential and each replaces the
 * Connection property.
 */
using System;
using System.Collections.Generic;
using System.Threading.Tasks;

namespace BRIVIRIO.IO
{
    /// <summary>
    /// ProductInformationの探索クラスです。
    /// </summary>
    public class ProductModelUnitSearcher2
    {
        /// <summary>
        /// 探索する製品のモデル
        /// </summary>
        private List<ProductModel> TargetModels { get; set; }

        /// <summary>
        /// LANConnection
        /// </summary>
        private LANConnection Connection { get; set; }

        /// <summary>
        /// 探索するポート番号
        /// </summary>
        private int PortNumber { get; set; }

        /// <summary>
        /// ソケットプール
        /// </summary>
        private SocketPool SocketPool { get; set; }

        /// <summary>
        /// ProductInformationの探索クラスを初期化します。
        /// </summary>
        /// <param name="targetModels">探索する製品のモデル</param>
        /// <param name="initPortNumber">最初に探索するポート番号</param>
        public ProductModelUnitSearcher2(SocketPool socketPool, List<ProductModel> targetModels, int initPortNumber)
        {
            // The list is kept by reference, so the caller's later changes affect later probes. A
            // null list makes every probe throw at the model check.
            TargetModels = targetModels;
            PortNumber = initPortNumber;
            this.SocketPool = socketPool;
            // Each probe replaces this Connection with the pool's connection for the probed host.
            Connection = new LANConnection("192.168.1.199", initPortNumber);
        }

        #region 探索メソッドの実装
        /// <summary>
        /// 探索を行います。
        /// </summary>
        /// <param name="startHostName">探索する最初のホスト名</param>
        /// <param name="lastHostName">探索する最後のホスト名</param>
        /// <returns></returns>
        public async Task<List<ProductInformation>> Search(string startHostName, string lastHostName)
        {
            // A malformed address or reversed range makes this await throw before any host is
            // probed.
            var exsistDeviceHostNames = await DeviceSearcher.Search(startHostName, lastHostName);
            return await Task.Run(() =>
            {
                var infos = new List<ProductInformation>(); // 全範囲内の指定したプロダクトを格納するリスト
                foreach (var hostName in exsistDeviceHostNames)
                {
                    // Probes are sequential; each waits up to 3 seconds for a reply plus the
                    // connect time.
                    var info = SendCommandByIsExistSerchTarget(hostName);
                    if (info != null)
                    {
                        infos.Add(info);
                    }
                }
                return infos;
            });
        }


        /// <summary>
        /// Returns ProductInformation for a host whose model is listed, or null for an unlisted
        /// model or a parse failure of the two caught types.
        /// </summary>
        public ProductInformation SendCommandByIsExistSerchTarget(string hostName)
        {
            Connection = this.SocketPool.GetSocket(hostName, PortNumber);
            // The connection stays open after a reply and is reused by later probes of the same
            // host and port.
            var result = Connection.SendMessage(VersionInfomationCommand.CreateGetCommand(), true, 3, true);
            try
            {
                Console.WriteLine("GIV Message:" + result.Message + "IP Address:" + hostName);
                VersionInformation VI = VersionInfomationCommand.Parse(result.Message); // 取得したハードのバージョン情報
                // Contains uses the model's Equals, and an empty list rejects every host.
                if (!TargetModels.Contains( VI.Model))
                {
                    return null;
                }
                else
                {
                    // The port recorded is the connection's, equal to PortNumber when the probe
                    // ran.
                    return new ProductInformation(hostName, Connection.PortNumber, VI);
                }
            }
            catch (Exception err)
            {
                if (err is InvalidCastException) { return null; }
                if (err is ArgumentException) { return null; }
                throw;
            }
        }
        #endregion

        /// <summary>
        /// 探索するポート番号を変更します。
        /// </summary>
        /// <param name="portNumber">探索するポート番号</param>
        public void ChangePortNumber(int portNumber)
        {
            // Only later probes use the new port, and they get new pool entries keyed by that
            // port.
            PortNumber = portNumber;
        }
    }
}
