/*
 * Pools RSConnection objects, one per COM port number, under a unique user name. Pools come only
 * from the static GetSocketPool, which names each one after the application name plus a new GUID.
 * It also records that name in a static list shared by all pools. GetSerialPort creates a
 * connection the first time a port is requested and returns the same object afterwards. Clear
 * closes and drops all connections; Dispose closes them but keeps them listed.
 */
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;

namespace BRIVIRIO.IO
{
    /// <summary>
    /// RSコネクションのプールクラスです。
    /// </summary>
    public class SerialPortPool : IDisposable
    {
        /// <summary>
        /// RS232C通信リスト
        /// </summary>
        private List<RSConnection> Connections { get; set; } = new List<RSConnection>();
      
        /// <summary>
        /// uniqueな名前
        /// </summary>
        public string UserName { get; private set; }

        #region インスタンスの取得のメソッド
        /// <summary>
        /// RS232Cの通信クラスのプールを取得します。
        /// </summary>
        /// <param name="applicatinName">アプリケーション名</param>
        /// <returns>RS232Cの通信クラスのプール</returns>
        public static SerialPortPool GetSocketPool(string applicatinName)
        {
            // The GUID makes every call produce a different name, even for the same application
            // name.
            var uniqueName = applicatinName + Guid.NewGuid().ToString();
            // Names are only added to the static list, one per pool created.
            UserNames.Add(uniqueName);
            return new SerialPortPool(uniqueName);
        }

        /// <summary>
        /// ユーザー名のリストを取得します。
        /// </summary>
        /// <returns></returns>
        public static ReadOnlyCollection<string> GetUserNames()
        {
            // The wrapper is a read-only view over the live list, so names added later also appear
            // in it.
            return new ReadOnlyCollection<string>(UserNames);
        }
        #endregion

        /// <summary>
        /// コンストラクタです。
        /// </summary>
        /// <param name="userName"></param>
        private SerialPortPool(string userName)
        {
            // The constructor is private, so every pool comes from GetSocketPool and has a
            // registered name.
            this.UserName = userName;
        }

        #region メソッド
        /// <summary>
        /// RS232C通信クラスを取得します。
        /// </summary>
        /// <param name="comPort">COMポート番号</param>
        /// <param name="serialPortSettings">シリアルポートの設定</param>
        /// <returns>RS232C通信クラス</returns>
        public RSConnection GetSerialPort(int comPort, SerialPortSettings serialPortSettings)
        {
            // The settings apply only when the port is first added. Later calls for the same port
            // return the existing connection with its original settings.
            IfNeedAddNewConnection(comPort, serialPortSettings);
            Console.WriteLine("Get Socket!!--COM" + comPort);
            // The add step above guarantees the port is present, so this search does not throw in
            // single-threaded use.
            return Search(comPort);
        }
        #endregion

        /// <summary>
        /// 通信クラスがプールに含まれるかを取得します。
        /// </summary>
        /// <param name="comPort">COMポート番号</param>
        public bool Contains(int comPort)
        {
            foreach (var connection in this.Connections)
            {
                // A linear scan by ComPortNo; the first match wins.
                if (connection.ComPortNo == comPort) { return true; }
            }

            return false;
        }

        /// <summary>
        /// RS232C通信クラスをプールから開放します。
        /// </summary>
        public void Clear()
        {
            foreach (var connection in this.Connections)
            {
                // Every connection is closed before the list is emptied, so later requests build
                // fresh connections.
                connection.Close();
            }

            this.Connections.Clear();
        }

        #region 指定したプールの通信クラスをプールから探し出します。
        /// <summary>
        /// 指定したプールの通信クラスをプールから探し出します。
        /// </summary>
        /// <param name="portNumber">指定したポート番号</param>
        /// <returns>RS232C通信クラス</returns>
        private RSConnection Search(int portNumber)
        {
            foreach (var connection in this.Connections)
            {
                if (connection.ComPortNo == portNumber)
                {
                    return connection;
                }
            }

            // Thrown only when no connection has that port number.
            throw new KeyNotFoundException();
        }

        /// <summary>
        /// 必要であれば、通信クラスをプールに追加します。
        /// </summary>
        /// <param name="comPort">COMポート番号</param>
        /// <param name="serialPortSettings">シリアルポートの設定</param>
        private void IfNeedAddNewConnection(int comPort, SerialPortSettings serialPortSettings)
        {
            if (!Contains(comPort))
            {
                var connection = new RSConnection(comPort, serialPortSettings);
                this.Connections.Add(connection);
                Console.WriteLine("Add SerialPort!!--COM" + comPort);
            }
        }
        #endregion

        #region ユーザー名のリスト
        /// <summary>
        /// ユーザー名のリストを持ちます。
        /// </summary>
        private static List<string> UserNames { get; set; } = new List<string>();
        #endregion


        #region IDisposableの実装
        // 重複する呼び出しを検出するには
        private bool disposedValue = false;

        /// <summary>
        /// リソースを破棄します。
        /// </summary>
        /// <param name="disposing">true=マネージドリソースを破棄、false=マネージドリソースを破棄しない</param>
        protected virtual void Dispose(bool disposing)
        {
            // disposedValue makes repeated calls do nothing.
            if (!this.disposedValue)
            {
                if (disposing)
                {
                    // Connections are closed but stay listed. Unlike after Clear, a later
                    // GetSerialPort for the same port returns the same object that was closed.
                    foreach (var connection in this.Connections)
                    {
                        connection.Close();
                    }
                }
                this.disposedValue = true;
            }
        }

        /// <summary>
        /// リソースを開放します。
        /// </summary>
        public void Dispose()
        {
            // Only Dispose(true) is ever called here; there is no finalizer passing false.
            Dispose(true);
        }
        #endregion
    }
}
