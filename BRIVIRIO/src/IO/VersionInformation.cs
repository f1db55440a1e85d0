/*
 * Holds data read from device replies. VersionInformation keeps the product model parsed from an
 * @GIV reply, and ProductInformation pairs that with a host and port. Both are set only through
 * their constructors.
 */
namespace BRIVIRIO.IO
{
    /// <summary>
    /// @GIV で取得した製品のバージョン情報です。
    /// </summary>
    public class VersionInformation
    {
        public ProductModel Model { get; private set; }

        public VersionInformation(ProductModel model)
        {
            Model = model;
        }
    }

    /// <summary>
    /// 探索で見つかった製品の情報です。
    /// </summary>
    public class ProductInformation
    {
        public string HostName { get; private set; }
        public int PortNumber { get; private set; }
        public VersionInformation VersionInformation { get; private set; }

        public ProductInformation(string hostName, int portNumber, VersionInformation versionInformation)
        {
            HostName = hostName;
            PortNumber = portNumber;
            VersionInformation = versionInformation;
        }
    }
}
