namespace BRIVIRIO {
    public enum Rotate { Deg0, Deg90, Deg180, Deg270 }

    public enum Mirror { Off, On }

    /// <summary>
    /// The @SOR video function value; the unit's names for its values are not in the sources, so
    /// values are kept as the unit's numbers.
    /// </summary>
    public enum VideoFunctionMode { }
}
