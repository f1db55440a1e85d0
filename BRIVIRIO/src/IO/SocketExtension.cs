/*
 * Tells whether a Socket has been disposed by reading Available, which throws
 * ObjectDisposedException once the socket is disposed; other exceptions, such as SocketException,
 * reach the caller.
 */
using System;
using System.Net.Sockets;

namespace BRIVIRIO.IO
{
    public static class SocketExtension
    {
        public static bool IsDisposed(this Socket target)
        {
            try
            {
                var _ = target.Available;
            }
            catch (ObjectDisposedException)
            {
                return true;
            }

            return false;
        }
    }
}
