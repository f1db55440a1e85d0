/*
 * Pools LANConnection objects keyed by host text and port number, so repeated sends to one device
 * reuse one TCP connection until it is closed. Pools come only from the static GetSocketPool,
 * which names each one after the application name plus a new GUID and records that name in a
 * static list. GetSocket creates a connection the first time a host and port pair is requested and
 * returns the same object afterwards. Clear closes and drops every connection; Dispose closes them
 * but keeps them listed.
 */
using System;
using System.Collections.Generic;
using System.Collections.ObjectModel;

namespace BRIVIRIO.IO
{
    /// <summary>
    /// ソケットプールのクラスです。
    /// </summary>
    public class SocketPool : IDisposable
    {
        /// <summary>
        /// Lan接続情報をすべて保持するクラスです。
        /// </summary>
        private List<LANConnection> Connections
        { get; set; } = new List<LANConnection>();

        /// <summary>
        /// 名前(unique)
        /// </summary>
        public string UserName { get; private set; }

        #region private static フィールド
        /// <summary>
        /// アプリケーション名でユニークなユーザー名を保持します。
        /// </summary>
        private static List<string> UserNames { get; set; } = new List<string>();
        #endregion

        #region インスタンスの取得のメソッド
        /// <summary>
        /// SocketPoolを取得します。
        /// </summary>
        /// <param name="applicatinName">アプリケーション名</param>
        /// <returns>SocketPool</returns>
        public static SocketPool GetSocketPool(string applicatinName)
        {
            // The GUID makes every call produce a different name, even for the same application
            // name.
            var uniqueName = applicatinName + Guid.NewGuid().ToString();
            // Names are only added to the static list, one per pool created.
            UserNames.Add(uniqueName);
            return new SocketPool(uniqueName);
        }

        /// <summary>
        /// ユーザー名のリストを取得します。
        /// </summary>
        /// <returns></returns>
        public static ReadOnlyCollection<string> GetUserNames()
        {
            // The wrapper is a read-only view over the live list, so pools created later appear in
            // it too.
            return new ReadOnlyCollection<string>(UserNames);
        }
        #endregion

        #region コンストラクタ
        /// <summary>
        /// SocketPoolのコンストラクタです。
        /// </summary>
        /// <param name="userName"></param>
        private SocketPool(string userName)
        {
            // The constructor is private, so every pool comes from GetSocketPool and has a
            // registered name.
            this.UserName = userName;
        }
        #endregion

        #region メソッド
        /// <summary>
        /// ソケットを取得します。
        /// </summary>
        /// <param name="ipAddress">IPアドレス</param>
        /// <param name="portNumber">ポート番号</param>
        /// <returns>ソケット</returns>
        public LANConnection GetSocket(string ipAddress, int portNumber)
        {
            // The add step runs first, so the search below always finds the pair and GetSocket
            // never returns null.
            IfNeedAddNewConnection(ipAddress, portNumber);
            Console.WriteLine("Get Socket!!--IP Address:" + ipAddress + "PortNumber:" + portNumber);
            return Search(ipAddress, portNumber);
        }

        /// <summary>
        /// Socketを持つかを取得します。
        /// </summary>
        /// <param name="ipAddress">ホスト名</param>
        /// <param name="portNumber">ポート番号</param>
        public bool Contains(string ipAddress, int portNumber)
        {
            foreach (var socket in this.Connections)
            {
                // HostName is compared as text, so two spellings of the same address, such as one
                // with a leading zero, get separate connections.
                if (socket.HostName == ipAddress && socket.PortNumber == portNumber) { return true; }
            }

            return false;
        }

        /// <summary>
        /// ソケットプールを開放します。
        /// </summary>
        public void Clear()
        {
            foreach (var socket in this.Connections)
            {
                // Each Close disposes that connection's stream and client. The list is then
                // emptied, so later GetSocket calls build new objects.
                socket.Close();
            }

            this.Connections.Clear();
        }
        #endregion

        #region プライベートメソッド
        /// <summary>
        /// 指定したプールのソケットをプールから探し出します。
        /// </summary>
        /// <param name="ipAddress">IPアドレス</param>
        /// <param name="portNumber">ポートナンバー</param>
        /// <returns>通信クラス</returns>
        private LANConnection Search(string ipAddress, int portNumber)
        {
            foreach (var socket in this.Connections)
            {
                if (socket.HostName == ipAddress && socket.PortNumber == portNumber)
                {
                    return socket;
                }
            }

            // Reached only if the pair is absent; GetSocket adds it first, so it does not reach
            // this through that path.
            throw new KeyNotFoundException();
        }

        /// <summary>
        /// 必要であれば、ソケットをプールに追加します。
        /// </summary>
        /// <param name="ipAddress">IPアドレス</param>
        /// <param name="portNumber">ポートナンバー</param>
        private void IfNeedAddNewConnection(string ipAddress, int portNumber)
        {
            if (!Contains(ipAddress, portNumber))
            {
                // The new connection is not opened here; it connects on its first SendMessage.
                var connection = new LANConnection(ipAddress, portNumber);
                this.Connections.Add(connection);
                Console.WriteLine("Add Socket!!--IP Address:" + ipAddress + "PortNumber:" + portNumber);
            }
        }
        #endregion

        #region IDisposable Support
        private bool disposedValue = false; // 重複する呼び出しを検出するには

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
                    // Connections are closed but stay listed, so a later GetSocket for the same
                    // pair returns the same object. That object reconnects on its next send,
                    // because Close set its client to null.
                    foreach (var socket in this.Connections)
                    {
                        socket.Close();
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
