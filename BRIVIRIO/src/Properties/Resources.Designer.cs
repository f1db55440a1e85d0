namespace BRIVIRIO.Properties {
    /// <summary>
    /// The display strings in Resources.resx (written by hand in the generator's shape).
    /// </summary>
    internal class Resources {
        private static global::System.Resources.ResourceManager resourceMan;

        internal static global::System.Resources.ResourceManager ResourceManager {
            get {
                if (resourceMan == null) {
                    resourceMan = new global::System.Resources.ResourceManager("BRIVIRIO.Properties.Resources", typeof(Resources).Assembly);
                }
                return resourceMan;
            }
        }

        internal static string Auto => ResourceManager.GetString("Auto");
        internal static string Disable => ResourceManager.GetString("Disable");
        internal static string Dual3G => ResourceManager.GetString("Dual3G");
        internal static string Dual6G => ResourceManager.GetString("Dual6G");
        internal static string FollowPID => ResourceManager.GetString("FollowPID");
        internal static string Full => ResourceManager.GetString("Full");
        internal static string HDCP14 => ResourceManager.GetString("HDCP14");
        internal static string HDCP22 => ResourceManager.GetString("HDCP22");
        internal static string Large => ResourceManager.GetString("Large");
        internal static string LetterBox => ResourceManager.GetString("LetterBox");
        internal static string Off => ResourceManager.GetString("Off");
        internal static string On => ResourceManager.GetString("On");
        internal static string PositionBottomCenter => ResourceManager.GetString("PositionBottomCenter");
        internal static string PositionBottomLeft => ResourceManager.GetString("PositionBottomLeft");
        internal static string PositionBottomRight => ResourceManager.GetString("PositionBottomRight");
        internal static string PositionTopCenter => ResourceManager.GetString("PositionTopCenter");
        internal static string PositionTopLeft => ResourceManager.GetString("PositionTopLeft");
        internal static string PositionTopRight => ResourceManager.GetString("PositionTopRight");
        internal static string Quad3G => ResourceManager.GetString("Quad3G");
        internal static string SDIDualStream1 => ResourceManager.GetString("SDIDualStream1");
        internal static string SDIDualStream2 => ResourceManager.GetString("SDIDualStream2");
        internal static string Single => ResourceManager.GetString("Single");
        internal static string Small => ResourceManager.GetString("Small");
    }
}
