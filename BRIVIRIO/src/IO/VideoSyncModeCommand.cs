/*
 * Builds the "@SIM" set text, either from a number and the unit's int value at path or from pairs
 * of values, and also supplies the "@GIM" get text.
 */
using System;
using System.Linq;

namespace BRIVIRIO.IO
{
    public class VideoSyncModeCommand
    {
        public static string Create(string path, int number, ProductModelUnit unit)
        {
            var value = (int)unit.GetValue(path);

            // Number 1 and value 0 give "@SIM,1,0".
            return string.Join(",", "@SIM", number, value);
        }

        /// <summary>
        /// SIM,0,0
        /// </summary>
        public static string CreateSendCommand(params object[] values)
        {
            // An odd number of values throws ArgumentException; values 0, 1, 1, 0 give
            // "@SIM,0,1,1,0", each value written with its ToString.
            if (values.Count() % 2 != 0) throw new ArgumentException();


            var connected = string.Join(",", values);

            var command = string.Join(",",
                "@SIM", connected);

            return command;
        }

        /// <summary>
        /// GIM
        /// </summary>
        public static string CreateGetCommand()
        {
            return "@GIM";
        }
    }
}
