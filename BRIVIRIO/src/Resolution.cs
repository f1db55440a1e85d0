namespace BRIVIRIO {
    /// <summary>
    /// Output resolution codes of the unit. Only the codes the files name are listed; any other
    /// code the unit sends is kept as a plain number. 25 is the 1920x1080 code of the program's
    /// Resolution_H_V; the two 2160p codes follow the UHD EDID table and are not confirmed.
    /// </summary>
    public enum ResolutionType {
        HD1080p_59 = 25,
        HD2160p_59 = 42,
        HD2160p_4096_59 = 45,
    }

    public class Resolution {
        public int Value { get; protected set; }
    }

    /// <summary>
    /// DFS resolution: table index 0 is Auto, which sends the model's automatic default.
    /// </summary>
    public class DALSAVELResolution : Resolution {
        public bool IsAuto { get; private set; }

        public DALSAVELResolution(bool isAuto, int value) {
            IsAuto = isAuto;
            Value = value;
        }

        public static DALSAVELResolution Create(ProductModel model, int index) {
            if (index == 0) {
                return new DALSAVELResolution(true, (int)model.DefaultTypeInAuto());
            }
            return new DALSAVELResolution(false, index);
        }
    }

    /// <summary>
    /// DALSAVEL-S resolution: the code, its place in the model's list (-1 when unknown) and Auto.
    /// </summary>
    public class DALSAVEL2Resolution : Resolution {
        public ResolutionType Type { get; private set; }
        public int Index { get; private set; }
        public bool IsAuto { get; private set; }

        public DALSAVEL2Resolution(ResolutionType type, int index, bool isAuto) {
            Type = type;
            Value = (int)type;
            Index = index;
            IsAuto = isAuto;
        }

        public static DALSAVEL2Resolution Create(ProductModel model, int index, bool isAuto) {
            return new DALSAVEL2Resolution((ResolutionType)index, -1, isAuto);
        }
    }
}
