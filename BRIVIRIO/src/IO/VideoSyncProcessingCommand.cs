/*
 * Builds the "@SES" set text, either from a number and the unit's int value at path or from pairs
 * of values, and also supplies the numbered "@GES" get text.
 */
using System;
using System.Linq;

namespace BRIVIRIO.IO
{
    public class VideoSyncProcessingCommand
    {
        public static string Create(string path, int number, ProductModelUnit unit)
        {
            var value = (int)unit.GetValue(path);

            return string.Join(",", "@SES", number, value);
        }
        /// <summary>
        /// SES,0,0
        /// </summary>
        public static string CreateSendCommand(params object[] values)
        {
            // An odd number of values throws ArgumentException; values 1, 0 give "@SES,1,0", each
            // value written with its ToString.
            if (values.Count() % 2 != 0) throw new ArgumentException();


            var connected = string.Join(",", values);

            var command = string.Join(",",
                "@SES", connected);

            return command;
        }

        /// <summary>
        /// GES
        /// </summary>
        public static string CreateGetCommand(int number)
        {
            // Number 3 gives "@GES,3".
            return string.Join(",", "@GES", number);
        }
    }
}
