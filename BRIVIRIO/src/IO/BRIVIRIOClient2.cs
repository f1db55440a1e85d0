/*
 * Adds a receive event and retry wrappers on top of the base connection's send calls. SendToUnit
 * forwards to the base and raises CommandReceived only for results of type Receive. The retry
 * methods wrap SendToUnit or SendToUnitNoWait in a RetryExecuter, so with the default two retries
 * and 500 ms a command is tried up to three times. Parse builds a client from comma-separated
 * text.
 */
using System;
using System.Linq;
using System.Threading.Tasks;

namespace BRIVIRIO.IO
{
    public class BRIVIRIOClient2 : BRIVIRIOConnection2
    {
        public BRIVIRIOClient2(SerialPortPool serialPortPool)
            : base(serialPortPool)
        {
        }

        /// <summary>
        /// Raised once per received reply from SendToUnit, including once for each received attempt
        /// made by the retry methods.
        /// </summary>
        public event EventHandler<MessageResult> CommandReceived;

        public MessageResult SendToUnit(string brivirioCommand, ReceiveMessageDetectRuleset ruleset)
        {
            MessageResult result = base.SendToUnit(brivirioCommand, ruleset);
            if (result.Type == MessageType.Receive)
            {
                if (CommandReceived != null)
                {
                    CommandReceived(this, result);
                }
            }

            return result;
        }

        /// <summary>
        /// Unlike SendToUnitRetry, a final failed attempt is not caught here, so the
        /// RetryOverException surfaces from the awaited task.
        /// </summary>
        public async Task<MessageResult> SendToUnitAsync(string brivirioCommand, ReceiveMessageDetectRuleset ruleset, int retryCount = 2, int waitTime = 500)
        {
            RetryExecuter executer = new RetryExecuter(new RetryPolicy(retryCount, waitTime));
            return await executer.ExecuteAsync(
                () => SendToUnit(brivirioCommand, ruleset),
                s => s.IsSuccess
            );
        }

        public MessageResult SendToUnitRetry(string brivirioCommand, ReceiveMessageDetectRuleset ruleset, int retryCount = 2, int waitTime = 500)
        {
            RetryExecuter executer = new RetryExecuter(new RetryPolicy(retryCount, waitTime));
            try
            {
                return executer.Execute(
                    () => SendToUnit(brivirioCommand, ruleset),
                    s => s.IsSuccess
                );
            }
            catch (RetryOverException ex)
            {
                // When the last attempt fails the predicate, the exception carries that attempt's
                // result, so the caller gets the failed result instead of an exception; exceptions
                // thrown by the send itself still propagate.
                return (MessageResult)ex.Result;
            }
        }

        /// <summary>
        /// Sends through SendToUnitNoWait, which does not pass through this class's SendToUnit, so
        /// CommandReceived is not raised here.
        /// </summary>
        public MessageResult SendToUnitNoWaitRetry(string brivirioCommand, int retryCount = 2, int waitTime = 500)
        {
            RetryExecuter executer = new RetryExecuter(new RetryPolicy(retryCount, waitTime));
            try
            {
                return executer.Execute(
                    () => SendToUnitNoWait(brivirioCommand),
                    s => s.IsSuccess
                );
            }
            catch (RetryOverException ex)
            {
                return(MessageResult)ex.Result;
            }
        }

        /// <summary>
        /// Field 0 is skipped, field 1 names a ConnectionType, fields 2 to 7 form the RS settings
        /// and every field from 8 onward forms the LAN settings; with ten fields, LAN gets fields 8
        /// and 9. Text with fewer than two fields throws on s[1].
        /// </summary>
        public static BRIVIRIOClient Parse(string text, SocketPool socketPool, SerialPortPool serialPortPool)
        {
            string[] s = text.Split(',');
            return new BRIVIRIOClient(socketPool, serialPortPool)
            {
                CurrentConnection = (ConnectionType)Enum.Parse(typeof(ConnectionType), s[1]),
                RSConnectionSettings = RSConnectionSettings.Parse(string.Join(",", s.Skip(2).Take(6).ToArray())),
                LANConnectionSettings = LANConnectionSettings.Parse(string.Join(",", s.Skip(8).ToArray())),
            };
        }

        public void ClearAllEventToCommandReceived()
        {
            if (CommandReceived == null)
                return;

            // GetInvocationList returns a separate array, so removing handlers while looping over
            // it is allowed.
            foreach (var item in CommandReceived.GetInvocationList())
            {
                CommandReceived -= (EventHandler<MessageResult>)item;
            }
        }
    }
}
