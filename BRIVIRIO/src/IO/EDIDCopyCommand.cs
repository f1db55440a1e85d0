namespace BRIVIRIO.IO
{
    // Copy EDIDto Input Number [1~]indicates Input Source Number of the unit from which to copy the EDID data.
    public static class EDIDCopyCommand
    {
        // 指定してコマンドを生成
        public static string CreateExecutionCommand()
        {
            return "@RME";
        }

        // 指定してコマンドを生成
        public static string CreateExecutionCommand(int number)
        {
            // string.Join formats each argument with ToString: number 2 gives "@RME,2".
            return string.Join(",", new object[] { "@RME", number });
        }

        // 指定してコマンドを生成
        public static string CreateExecutionCommand(int output, int number)
        {
            // Output comes before the source number: output 1 and number 3 give "@RME,1,3".
            return string.Join(",", new object[] { "@RME", output, number });
        }
    }
}
