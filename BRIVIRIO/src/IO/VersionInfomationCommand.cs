using System;
using BRIVIRIO.Util;

namespace BRIVIRIO.IO
{
    public static class VersionInfomationCommand
    {
        public static string CreateGetCommand()
        {
            return "@GIV";
        }

        /// <summary>
        /// "@GIV,model,version,f3,f4" を解析します。形式違いや未知の型式は ArgumentException です。
        /// </summary>
        public static VersionInformation Parse(string brivirioCommand)
        {
            var parameters = new string[256];
            if (!brivirioCommand.StartsWith("@GIV,") || StringFormat.ConvertCommandToParameters(brivirioCommand, ref parameters) != 4)
            {
                throw new ArgumentException(brivirioCommand);
            }
            // NUL padding of the model name is dropped, as the VB side does for DALSAVEL-S.
            return new VersionInformation(ProductModelExtension.Parse(parameters[0].Replace("\0", "")));
        }
    }
}
