using System.Management;
using System.Net.NetworkInformation;
using System.Net.Sockets;

namespace BRIVIRIO.IO
{
    /// <summary>
    /// 接続種類
    /// </summary>
    public enum ConnectionType
    {

        /// <summary>
        /// シリアル通信
        /// </summary>
        RS,


        /// <summary>
        /// LAN通信
        /// </summary>
        LAN
    }

    /// <summary>
    /// エラーの種類
    /// </summary>
    public enum ErrorType
    {

        /// <summary>
        /// ParameterErrorが存在した時
        /// </summary>
        ParameterError,

        /// <summary>
        /// 原因不明のエラー
        /// </summary>
        UnDefined,

        /// <summary>
        /// 現在使用できないとき
        /// </summary>
        NotCapableUseNow,

        /// <summary>
        /// EDID読み込みに失敗したとき
        /// </summary>
        FaildEDIDRead,
    }


    /// <summary>
    /// ファイル拡張子の種類
    /// </summary>
    public enum ExtensionType
    {

        /// <summary>
        /// テキストファイル
        /// </summary>
        Txt
    }
}
