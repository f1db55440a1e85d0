/*
 * Builds "@SHZ,number,value" for the frame rate, reading the value from a path when asked, plus
 * the "@GHZ" query; number 1 and value 2 give "@SHZ,1,2".
 */
namespace BRIVIRIO.IO
{
    // AV MENU FrameRateCommand
    public static class FrameRateCommand
    {
        public static string Create(string path, int number, ProductModelUnit unit)
        {
            var value = (int)unit.GetValue(path);
            return CreateSendCommand(number, value);
        }

        public static string CreateSendCommand(int number, int value)
        {
            return "@SHZ"
                    + "," + number
                    + "," + value;
        }

        public static string CreateGetCommand()
        {
            return "@GHZ";
        }
    }
}
