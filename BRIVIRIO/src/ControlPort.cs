namespace BRIVIRIO {
    /// <summary>
    /// The LAN control port and whether it takes eight connections.
    /// </summary>
    public class ControlPort {
        public int PortNumber { get; private set; }
        public bool EightConnection { get; private set; }

        public ControlPort(int portNumber, bool eightConnection) {
            PortNumber = portNumber;
            EightConnection = eightConnection;
        }
    }
}
