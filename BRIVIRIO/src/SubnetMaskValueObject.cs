namespace BRIVIRIO {
    /// <summary>
    /// A dotted subnet mask ("255.255.255.0").
    /// </summary>
    public class SubnetMaskValueObject {
        public string DotAddress { get; private set; }

        public SubnetMaskValueObject(string dotAddress) {
            DotAddress = dotAddress;
        }
    }
}
