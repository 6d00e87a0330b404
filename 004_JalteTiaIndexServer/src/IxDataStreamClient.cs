/*
 * Defines a stream client that negotiates a stream version, then sends a method object and
 * receives one back.
 */
using System.Net.Sockets;
using JalteTia.IndexServer.IPC;

namespace JalteTia.IndexServer
{
    public interface IxDataStreamClient
    {
        string StreamVersion { get; }

        bool negotiate(string maxStreamVersion, bool throwEx);
        IxDataStream.Method sendReceive(IxDataStream.Method m);
    }
}
