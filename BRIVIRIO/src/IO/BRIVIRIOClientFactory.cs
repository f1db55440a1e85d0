/*
 * Creates a BRIVIRIOClient from the socket and serial port pools passed in.
 */
namespace BRIVIRIO.IO
{
    public static class BRIVIRIOClientFactory
    {
        public static BRIVIRIOClient Create(
            SocketPool socketPool,
            SerialPortPool serialPortPool)
        {
            return new BRIVIRIOClient(
             socketPool,
             serialPortPool);
        }
    }
}
