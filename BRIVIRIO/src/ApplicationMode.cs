namespace BRIVIRIO {
    public enum ApplicationModeType {
        Normal,
        Emulate,
    }

    /// <summary>
    /// The run mode of the application; validators are stricter in Emulate mode.
    /// </summary>
    public static class ApplicationMode {
        public static ApplicationModeType CurrentMode { get; set; } = ApplicationModeType.Normal;
    }
}
