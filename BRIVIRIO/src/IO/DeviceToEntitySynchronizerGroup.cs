/*
 * Keeps a list of DeviceToEntitySynchronizer objects, one per added product, and routes commands
 * and setting transfers to them by product ID. A product joins either with a ready BRIVIRIOClient
 * or through AddLANConnection, which builds a client from the group's pools. Every per-ID
 * operation goes through the indexer, so an unknown ID throws KeyNotFoundException. Batch methods
 * work through the IDs one at a time on the caller's thread.
 */
using System;
using System.Collections.Generic;
using System.Linq;
using BRIVIRIOFlux;
using System.Collections.Concurrent;

namespace BRIVIRIO.IO
{
    /// <summary>
    /// デバイス通信のグループです。
    /// </summary>
    public class DeviceToEntitySynchronizerGroup
    {
        /// <summary>
        /// クライアントのリストです。
        /// </summary>
        private List<DeviceToEntitySynchronizer> Clients { get; set; }

        /// <summary>
        /// productIDに対応したクライアントです。
        /// </summary>
        /// <param name="productID">製品ID</param>
        /// <returns>クライアント</returns>
        public DeviceToEntitySynchronizer this[string productID]
        {
            // Any rejects an unknown ID, then First picks the match. Add accepts duplicate IDs, so
            // the earliest added entry with a given ID is the one used.
            get
            {
                if (!this.Clients.Any(s => s.ProductID == productID)) { throw new KeyNotFoundException(); }
                return this.Clients.First(s => s.ProductID == productID);
            }
        }

        /// <summary>
        /// 送信結果の完了アクションです。
        /// </summary>
        public Action<MessageResult> CompleatedAction { get; set; }
      
        /// <summary>
        /// LAN通信クラスのプールクラスです。
        /// </summary>
        private SocketPool SocketPool { get; set; }

        /// <summary>
        /// RS232C通信クラスのプールクラスです。
        /// </summary>
        private SerialPortPool SerialPortPool { get; set; }

        /// <summary>
        /// コンストラクタです。
        /// </summary>
        /// <param name="socketPool">LAN通信クラスのプールクラス</param>
        /// <param name="serialPortPool">RS232Cクラスのプールクラス</param>
        public DeviceToEntitySynchronizerGroup(SocketPool socketPool,  SerialPortPool serialPortPool)
        {
            // The pools are used only to build clients in AddLANConnection; Clear also empties the
            // socket pool.
            Clients = new List<DeviceToEntitySynchronizer>();
            this.SocketPool = socketPool;
            this.SerialPortPool = serialPortPool;
        }

        /// <summary>
        /// 製品を追加します。
        /// </summary>
        /// <param name="unit">製品</param>
        /// <param name="dispatcher">状態管理クラス</param>
        /// <param name="client">idk通信クラス</param>
        public void Add(ProductModelUnit unit, Dispatcher dispatcher, BRIVIRIOClient client)
        {
            // No check is made for an existing entry with the same ProductID, so a later duplicate
            // is never reached by the indexer.
            Clients.Add(new DeviceToEntitySynchronizer(unit, client, dispatcher));
        }

        /// <summary>
        /// LAN接続設定により製品を追加します。
        /// </summary>
        /// <param name="unit">製品</param>
        /// <param name="dispatcher">状態管理クラス</param>
        /// <param name="ipAddress">IPアドレス</param>
        /// <param name="portNumber">ポート番号</param>
        public void AddLANConnection(ProductModelUnit unit, Dispatcher dispatcher, string ipAddress, int portNumber)
        {
            // The factory receives this group's own pools. LAN settings and the LAN connection
            // type are set on the client before the synchronizer is built around it.
            var brivirioClient = BRIVIRIOClientFactory.Create(this.SocketPool, this.SerialPortPool);
            brivirioClient.LANConnectionSettings = new LANConnectionSettings(ipAddress, portNumber);
            brivirioClient.CurrentConnection = ConnectionType.LAN;
            Clients.Add(new DeviceToEntitySynchronizer(unit, brivirioClient, dispatcher));
        }

        /// <summary>
        /// グループをクリアします。
        /// </summary>
        public void Clear()
        {
            // Only SocketPool is cleared here, which closes and drops every pooled LANConnection.
            // SerialPortPool keeps its connections.
            Clients.Clear();
            SocketPool.Clear();
        }

        #region productIDに紐づく製品にコマンドを送信するメソッド
        /// <summary>
        /// productIDに紐づく製品にIDKCommandを送信します。
        /// </summary>
        /// <param name="productID">製品ID</param>
        /// <param name="brivirioCommand">BRIVIRIOCommand</param>
        /// <returns>送信結果</returns>
        public MessageResult SendToUnit(string productID, string brivirioCommand)
        {
            // CompleatedAction is read at call time and passed as is. Changing it affects only
            // later sends, and it is still null if it was never set.
            return this[productID].SendToUnit(brivirioCommand, CompleatedAction);
        }

        /// <summary>
        /// productIDのリストに紐づく製品にIDKCommandを送信します。
        /// </summary>
        /// <param name="productIDs">製品IDのリスト</param>
        /// <param name="brivirioCommand">BRIVIRIOCommand</param>
        /// <returns>送信結果の集約クラス</returns>
        public AggregateMessageResult SendToUnits(IEnumerable<string> productIDs, string brivirioCommand)
        {
            var _results = new List<MessageResult>();
            // Sends are sequential. An unknown ID throws mid-loop after the earlier products have
            // already been sent to, and the results gathered so far are not returned.
            foreach (var productID in productIDs)
            {
                var result = SendToUnit(productID, brivirioCommand);
                _results.Add(result);
            }

            return new AggregateMessageResult(_results);
        }
        #endregion

        #region productIDに紐づく製品に設定送信を行うメソッド
     
        /// <summary>
        /// productIDのリストに紐づく製品に製品で保持している一括設定を送信します。
        /// </summary>
        /// <param name="productIDs">製品IDのリスト</param>
        public void ApplyAllSettingToUnit(IEnumerable<string> productIDs)
        {
            // An unknown ID stops the loop with KeyNotFoundException after the earlier products
            // have already been processed.
            foreach (var productID in productIDs)
            {
                this[productID].ApplyAllSettingToUnit();
            }
        }

        /// <summary>
        /// productIDのリストに紐づく製品に写し設定を送信します。
        /// </summary>
        /// <param name="productIDs">製品IDのリスト</param>
        public void ApplyCopySettingToUnit(IEnumerable<string> productIDs)
        {
            // Products are handled in the given order, stopping at the first unknown ID.
            foreach (var productID in productIDs)
            {
                this[productID].ApplyCopySettingToUnit();
            }
        }
        #endregion

        /// <summary>
        /// productIDのリストに紐づく製品に製品で保持している一括設定を取得します。
        /// </summary>
        /// <param name="productIDs">製品IDのリスト</param>
        public virtual void LoadAllSettingToUnit(IEnumerable<string> productIDs)
        {
            // Products are handled in the given order, stopping at the first unknown ID.
            foreach (var productID in productIDs)
            {
                this[productID].LoadAllSettingToUnit();
            }
        }
    }
}
