/*
 * Groups several send results, judging success over all of them.
 */
using System.Collections.Generic;
using System.Linq;

namespace BRIVIRIO.IO
{
    /// <summary>
    /// 複数の送信結果の集約クラスです。すべて成功した時のみ成功です。
    /// </summary>
    public class AggregateMessageResult
    {
        public List<MessageResult> Results { get; private set; }

        /// <summary>
        /// An empty list counts as success, because All is true when there are no elements.
        /// </summary>
        public bool IsSuccess => Results.All(s => s.IsSuccess);

        public AggregateMessageResult(List<MessageResult> results)
        {
            Results = results;
        }
    }
}
