/*
 * Pairs the sent command with one reply line. LANConnection2.WaitReceiveMessage builds one for
 * each full line it extracts and passes it to ReceiveMessageDetectRuleset.Validate; both values
 * are set once in the constructor.
 */
namespace BRIVIRIO.IO
{
    /// <summary>
    /// メッセージルールセットDTOクラス。
    /// </summary>
    public class ReceiveMessageDetectRulesetDto
    {
        /// <summary>
        /// 送信メッセージ。
        /// </summary>
        public string SendMessage { get; private set; }

        /// <summary>
        ///  受信メッセージ。
        /// </summary>
        public string ReceiveMessage { get; private set; }



        /// <summary>
        /// メッセージルールセットDTOクラスのコンストラクタ。
        /// </summary>
        public ReceiveMessageDetectRulesetDto(string sendMessage, string receiveMessage)
        {
            this.SendMessage = sendMessage;
            this.ReceiveMessage = receiveMessage;
        }
    }
}
