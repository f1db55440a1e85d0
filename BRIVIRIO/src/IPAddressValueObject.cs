/*
 * Splits a dotted address string into its four parts without validating them.
 */
namespace BRIVIRIO {
    /// <summary>
    /// A dotted IPv4 address ("192.0.2.1"), kept as its four parts of text.
    /// </summary>
    public class IPAddressValueObject {
        public string DotAddress1 { get; private set; }
        public string DotAddress2 { get; private set; }
        public string DotAddress3 { get; private set; }
        public string DotAddress4 { get; private set; }

        /// <summary>
        /// Only the first four dot-separated parts are kept. Text with fewer than three dots throws
        /// IndexOutOfRangeException, and the parts are not checked to be numbers.
        /// </summary>
        public IPAddressValueObject(string dotAddress) {
            string[] parts = dotAddress.Split('.');
            DotAddress1 = parts[0];
            DotAddress2 = parts[1];
            DotAddress3 = parts[2];
            DotAddress4 = parts[3];
        }
    }

    public class GatewayAddressValueObject : IPAddressValueObject {
        public GatewayAddressValueObject(string dotAddress) : base(dotAddress) {
        }
    }
}
