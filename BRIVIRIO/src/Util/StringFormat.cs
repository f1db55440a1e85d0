namespace BRIVIRIO.Util
{
    public static class StringFormat
    {
        /// <summary>
        /// "@XXX," の5文字を除き、CR/LF までを ',' で区切って parameters に格納し、その数を返します (VB mGetParamString と同じ規則)。
        /// </summary>
        public static int ConvertCommandToParameters(string brivirioCommand, ref string[] parameters)
        {
            if (brivirioCommand.Length <= 4) { return 0; }
            var text = brivirioCommand.Length > 5 ? brivirioCommand.Substring(5) : "";
            var end = text.IndexOfAny(new[] { '\r', '\n' });
            var fields = (end < 0 ? text : text.Substring(0, end)).Split(',');
            // A trailing empty field counts only when a CR or LF ended the text.
            var count = fields.Length - (end < 0 && fields[fields.Length - 1] == "" ? 1 : 0);
            for (int i = 0; i < count; i++) { parameters[i] = fields[i]; }
            return count;
        }
    }
}
