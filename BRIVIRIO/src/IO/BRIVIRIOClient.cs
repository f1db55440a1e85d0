/*
 * Wraps the pooled connection's send so that each received reply is raised as a CommandReceived
 * event, and adds a retrying send. DeviceToEntitySynchronizer subscribes to this event to parse
 * replies into the store.
 */
using System;

namespace BRIVIRIO.IO
{
    /// <summary>
    /// プールの接続を使う BRIVIRIOClient2 の対 (応答判定ルールなし) です。
    /// </summary>
    public class BRIVIRIOClient : BRIVIRIOConnection
    {
        public BRIVIRIOClient(SocketPool socketPool, SerialPortPool serialPortPool)
            : base(socketPool, serialPortPool)
        {
        }

        /// <summary>
        /// Type が Receive の結果だけを通知します。
        /// </summary>
        public event EventHandler<MessageResult> CommandReceived;

        /// <summary>
        /// This hides the base send rather than overriding it, so the event fires only when the
        /// call is made through a BRIVIRIOClient reference.
        /// </summary>
        public new MessageResult SendToUnit(string brivirioCommand)
        {
            MessageResult result = base.SendToUnit(brivirioCommand);
            if (result.Type == MessageType.Receive)
            {
                // Handlers run synchronously, before the result is returned to the caller.
                CommandReceived?.Invoke(this, result);
            }

            return result;
        }

        /// <summary>
        /// 失敗した時は waitTime ms 待って最大 retryCount 回再送し、すべて失敗なら最後の結果を返します。
        /// </summary>
        public MessageResult SendToUnitRetry(string brivirioCommand, int retryCount = 2, int waitTime = 500)
        {
            RetryExecuter executer = new RetryExecuter(new RetryPolicy(retryCount, waitTime));
            try
            {
                // Each attempt goes through the event-raising send, so a received reply is raised
                // on every try, including failed ones.
                return executer.Execute(
                    () => SendToUnit(brivirioCommand),
                    s => s.IsSuccess
                );
            }
            catch (RetryOverException ex)
            {
                return (MessageResult)ex.Result;
            }
        }
    }
}
