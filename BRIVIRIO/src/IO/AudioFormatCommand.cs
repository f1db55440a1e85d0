/*
 * Turns an AudioFormat value into "@SAF" text that lists seven codec settings, each after its
 * index 0 to 6, and builds the "@GAF" queries that read them back. Create(unit) reads the
 * AudioFormat stored for EDID entry 1 of the unit, while Create(path, number, unit) reads it from
 * a given path. Create(unit) and CreateSendCommand(AudioFormat) yield the same text, and the
 * numbered overloads insert the number right after "@SAF".
 */
namespace BRIVIRIO.IO
{
    // EDID Audio
    public static class AudioFormatCommand
    {
        // Pathからテキストを生成
        public static string Create(ProductModelUnit unit)
        {
            var path = BRIVIRIOAsidePath.CreatePath(unit.ProductID, EDIDMenu.AudioFormat, 1);
            var audioFormat = (AudioFormat)unit.GetValue(path);
            // Indices and codecs are fixed in pairs: 0 LinearPCM, 1 DolbyDigital, 2 AAC, 3
            // DolbyDigitalPlus, 4 DTS, 5 DTSHD, 6 DolbyTrueHD; each member is written with its own
            // ToString, so its type decides the text.
            return "@SAF,0,"
                   + audioFormat.LinearPCM.ToString() + @",1,"
                   + audioFormat.DolbyDigital.ToString() + @",2,"
                   + audioFormat.AAC.ToString() + @",3,"
                   + audioFormat.DolbyDigitalPlus.ToString() + @",4,"
                   + audioFormat.DTS.ToString() + @",5,"
                   + audioFormat.DTSHD.ToString() + @",6,"
                   + audioFormat.DolbyTrueHD.ToString();
        }

        // パスから指定してコマンドを生成
        public static string Create(string path, int number, ProductModelUnit unit)
        {
            var value = (AudioFormat)unit.GetValue(path);
            // Goes through the numbered overload, so the number lands between "@SAF" and the first
            // index.
            return CreateSendCommand(number, value);
        }

        // 指定してコマンドを生成
        public static string CreateSendCommand(AudioFormat audioFormat)
        {
            return "@SAF,0,"
                    + audioFormat.LinearPCM.ToString() + @",1,"
                    + audioFormat.DolbyDigital.ToString() + @",2,"
                    + audioFormat.AAC.ToString() + @",3,"
                    + audioFormat.DolbyDigitalPlus.ToString() + @",4,"
                    + audioFormat.DTS.ToString() + @",5,"
                    + audioFormat.DTSHD.ToString() + @",6,"
                    + audioFormat.DolbyTrueHD.ToString();
        }

        // 指定してコマンドを生成
        public static string CreateSendCommand(int number, AudioFormat audioFormat)
        {
            // With number 2 the text starts "@SAF,2,0," and the same seven index and value pairs
            // follow.
            return "@SAF,"
                   + number.ToString() + @",0,"
                   + audioFormat.LinearPCM.ToString() + @",1,"
                   + audioFormat.DolbyDigital.ToString() + @",2,"
                   + audioFormat.AAC.ToString() + @",3,"
                   + audioFormat.DolbyDigitalPlus.ToString() + @",4,"
                   + audioFormat.DTS.ToString() + @",5,"
                   + audioFormat.DTSHD.ToString() + @",6,"
                   + audioFormat.DolbyTrueHD.ToString();
        }

        // 指定してコマンドを生成
        public static string CreateGetCommand(ProductModel model)
        {
            // The model argument does not change the result.
            return "@GAF";
        }

        // 指定してコマンドを生成
        public static string CreateGetCommand(int number)
        {
            // For number 3 this joins to "@GAF,3".
            return string.Join(",", new object[] { "@GAF", number });
        }
    }
}
