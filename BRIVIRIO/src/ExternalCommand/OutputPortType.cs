/*
 * Lists nineteen output port identifiers: serial-named, LAN-named, and one loopback entry.
 */
using BRIVIRIO.Product;
using BRIVIRIO.Repository;

namespace BRIVIRIO.ExternalCommand
{
    public enum OutputPortType
    {
        /// <summary>
        /// Members take default values from zero in order, so inserting one shifts every later
        /// value.
        /// </summary>
        RS1,
        RS2,
        OUT1B_RS,
        OUT2B_RS,
        OUT3B_RS,
        OUT4B_RS,
        LAN1,
        LAN2,
        LAN3,
        LAN4,
        LAN5,
        LAN6,
        LAN7,
        LAN8,
        OUT1B_LAN,
        OUT2B_LAN,
        OUT3B_LAN,
        OUT4B_LAN,
        LoopBack,
    }
}
