namespace BRIVIRIO.Product
{
    /// <summary>
    /// コマンドを実行する際の実行条件
    /// </summary>
    public enum ExecutionConditionType
    {
        /// <summary>
        /// 他のコマンドの成功・失敗を条件にコマンドを実行するかどうか
        /// </summary>
        Command,
        /// <summary>
        /// 電源ONを条件にコマンドを実行するかどうか
        /// </summary>
        PowerOn,
        /// <summary>
        /// 電源OFFを条件にコマンドを実行するかどうか
        /// </summary>
        PowerOff,
        /// <summary>
        /// ビデオセレクトを条件にコマンドを実行するかどうか
        /// </summary>
        Video,
        /// <summary>
        /// オーディオセレクトを条件にコマンドを実行するかどうか
        /// </summary>
        Audio,
        /// <summary>
        /// ウィンドウキャプチャ結果を条件にコマンドを実行するかどうか
        /// </summary>
        Window,
        /// <summary>
        /// ウィンドウキャプチャ比較結果を条件にコマンドを実行するかどうか
        /// </summary>
        WindowPattern,
        /// <summary>
        /// ディスプレイ解像度取得結果を条件にコマンドを実行するかどうか
        /// </summary>
        Display,
    }
}
