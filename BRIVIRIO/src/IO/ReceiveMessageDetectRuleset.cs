/*
 * Wraps a predicate over a ReceiveMessageDetectRulesetDto that decides whether a received message
 * qualifies. Two ready-made rules are built from the received and sent texts. Validate treats a
 * missing predicate as accept-all and a missing dto as reject.
 */
using System;

namespace BRIVIRIO.IO
{
    /// <summary>
    /// 通信対象の電文判定ルールを示すクラスです。
    /// </summary>
    public class ReceiveMessageDetectRuleset
    {
        private Predicate<ReceiveMessageDetectRulesetDto> Predicate { get; set; }

        /// <summary>
        /// 通信判定ルールを初期化します。
        /// </summary>
        /// <param name="predicate">判定に必要な情報を含んだデータ</param>
        public ReceiveMessageDetectRuleset(Predicate<ReceiveMessageDetectRulesetDto> predicate)
        {
            this.Predicate = predicate;
        }

        /// <summary>
        /// 検証を行います。
        /// </summary>
        /// <param name="dto">検証に必要な情報を含んだデータ</param>
        /// <returns></returns>
        public bool Validate(ReceiveMessageDetectRulesetDto dto)
        {
            // Order matters: with no predicate, even a null dto returns true.
            if (this.Predicate == null) { return true; }
            if (dto == null) { return false; }

            return this.Predicate.Invoke(dto);
        }

        /// <summary>
        /// BRIVIRIOCommand形式の判定を行います。
        /// </summary>
        public static ReceiveMessageDetectRuleset BRIVIRIOCommandOrNot
        {
            get
            {
                // Each get builds a new instance. The rule holds only when the message contains
                // neither "@" nor CRLF; the single & evaluates both IndexOf calls but gives the
                // same result as &&.
                return new ReceiveMessageDetectRuleset(dto =>
                {
                    string ReceiveMessage = dto.ReceiveMessage;
                    return ReceiveMessage.IndexOf("@") < 0 & ReceiveMessage.IndexOf("\r\n") < 0;
                });
            }
        }

        /// <summary>
        /// エコーバックが正しく、かつIDKCommand形式の判定を行います。
        /// </summary>
        public static ReceiveMessageDetectRuleset ContainsSendAndErrorOrNot
        {
            get
            {
                return new ReceiveMessageDetectRuleset(dto =>
                {
                    var ReceiveMessage = dto.ReceiveMessage;
                    var SendMessage = dto.SendMessage;

                    // Accepts a reply that starts with the sent text, otherwise one that starts
                    // with "@ERR". An empty sent text matches at position 0, so it accepts any
                    // reply.
                    if (ReceiveMessage.IndexOf(SendMessage) == 0)
                    {
                        return true;
                    }
                    else if (ReceiveMessage.IndexOf("@ERR") == 0)
                    {
                        return true;
                    }
                    else { return false; }
                });
            }
        }
    }
}
