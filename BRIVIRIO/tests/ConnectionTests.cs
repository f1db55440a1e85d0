using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.IO;
using System.IO.Ports;
using System.Linq;
using System.Net;
using System.Net.Sockets;
using BRIVIRIO;
using BRIVIRIO.Command;
using BRIVIRIO.IO;
using BRIVIRIOFlux;
using Xunit;

namespace BRIVIRIO.Tests
{
    /// <summary>
    /// Starts stubs/DeviceStandIn (built by the solution) on a free loopback port for the tests.
    /// </summary>
    public class StandInFixture : IDisposable
    {
        /// <summary>
        /// Chosen once, by the property initializer, before the constructor body passes it to the
        /// process.
        /// </summary>
        public int Port { get; } = FreePort();
        private readonly Process process;

        public StandInFixture() : this("DALSAVEL-S32")
        {
        }

        protected StandInFixture(string model)
        {
            // Walks up from the folder of the test assembly until one holds stubs/DeviceStandIn,
            // so the program is found wherever the build output lies below the solution.
            var dir = new FileInfo(typeof(StandInFixture).Assembly.Location).Directory;
            while (!Directory.Exists(Path.Combine(dir.FullName, "stubs", "DeviceStandIn"))) { dir = dir.Parent; }
            // The executable is taken from that project's Debug net48 build output and is run
            // through mono.
            var exe = Path.Combine(dir.FullName, "stubs", "DeviceStandIn", "bin", "Debug", "net48", "DeviceStandIn.exe");
            process = Process.Start(new ProcessStartInfo("mono", exe + " --port " + Port + " --model " + model) { UseShellExecute = false, RedirectStandardOutput = true });
            while (!(process.StandardOutput.ReadLine() ?? throw new Exception("stand-in ended")).StartsWith("listening on")) { }
            // Keeps reading the rest of the output in the background so the child never stalls on
            // a full pipe; the task is not awaited.
            process.StandardOutput.ReadToEndAsync();
        }

        /// <summary>
        /// A free port in 6000-6999, the range the stand-in (like the unit) accepts besides 1100.
        /// </summary>
        private static int FreePort()
        {
            for (int port = new Random().Next(6000, 6900); ; port++)
            {
                var listener = new TcpListener(IPAddress.Loopback, port);
                try { listener.Start(); listener.Stop(); return port; }
                catch (SocketException) { }
            }
        }

        public void Dispose()
        {
            process.Kill();
        }
    }

    public sealed class DFSStandInFixture : StandInFixture
    {
        public DFSStandInFixture() : base("DFS-01UHD")
        {
        }
    }

    public class ConnectionTests : IClassFixture<StandInFixture>, IClassFixture<DFSStandInFixture>
    {
        private readonly StandInFixture standIn, dfsStandIn;

        public ConnectionTests(StandInFixture standIn, DFSStandInFixture dfsStandIn)
        {
            this.standIn = standIn;
            this.dfsStandIn = dfsStandIn;
        }

        private BRIVIRIOClient CreateClient(int port)
        {
            var client = BRIVIRIOClientFactory.Create(SocketPool.GetSocketPool("test"), SerialPortPool.GetSocketPool("test"));
            client.ChangeLANSetting("127.0.0.1", port);
            client.CurrentConnection = ConnectionType.LAN;
            return client;
        }

        [Fact]
        public void Search_FindsTheStandInOnly()
        {
            var searcher = new ProductModelUnitSearcher2(SocketPool.GetSocketPool("test"), new List<ProductModel> { ProductModel.DALSAVEL_S32 }, standIn.Port);

            var found = searcher.Search("127.0.0.1", "127.0.0.2").Result;

            Assert.Equal(new[] { "127.0.0.1" }, found.Select(s => s.HostName));
            Assert.Equal(ProductModel.DALSAVEL_S32, found[0].VersionInformation.Model);
        }

        [Fact]
        public void ErrorReply_FailsAfterTwoRetries()
        {
            var client = CreateClient(standIn.Port);
            var received = 0;
            client.CommandReceived += (s, r) => received++;

            var result = client.SendToUnitRetry("@XYZ", 2, 10);

            Assert.False(result.IsSuccess);
            Assert.StartsWith("@ERR", result.Message);
            // CommandReceived fires once for every reply (the first try plus two retries), and the
            // failed result carries the text of the last @ERR.
            Assert.Equal(3, received);
        }

        [Fact]
        public void SilentUnit_TimesOutAsFailure()
        {
            // Port 0 lets the system pick a free port. The listener never accepts or answers, so
            // the client connects and then waits for a reply that never comes.
            var listener = new TcpListener(IPAddress.Loopback, 0);
            listener.Start();
            var watch = Stopwatch.StartNew();

            var result = CreateClient(((IPEndPoint)listener.LocalEndpoint).Port).SendToUnit("@GIV");

            listener.Stop();
            Assert.False(result.IsSuccess);
            // The lower bound shows the failure came from the reply timeout and not from a refused
            // connection; the upper bound keeps the wait limited.
            Assert.InRange(watch.Elapsed.TotalSeconds, 2, 10);
        }

        [Fact]
        public void ReplyInTwoPieces_IsReadToItsLineEnd()
        {
            var listener = new TcpListener(IPAddress.Loopback, 0);
            listener.Start();
            // Plays the unit by hand: it reads the command, then sends the reply in two writes
            // half a second apart, with the line end only in the second write.
            var unitSide = System.Threading.Tasks.Task.Run(() =>
            {
                using (var socket = listener.AcceptSocket())
                {
                    socket.Receive(new byte[64]);
                    socket.Send(System.Text.Encoding.ASCII.GetBytes("@GSS,0,1"));
                    System.Threading.Thread.Sleep(500);
                    socket.Send(System.Text.Encoding.ASCII.GetBytes(",2\r\n"));
                }
            });

            var result = CreateClient(((IPEndPoint)listener.LocalEndpoint).Port).SendToUnit("@GSS,0");

            // Waiting lets any exception from the unit side fail the test before the listener is
            // stopped.
            unitSide.Wait();
            listener.Stop();
            // The client joins both pieces and returns the line without its CR LF.
            Assert.Equal("@GSS,0,1,2", result.Message);
        }

        [Fact]
        public void SerialDeviceThatCannotOpen_GivesAFailedResult()
        {
            // COM7 is opened relative to the working folder, where no such device is.
            var serialPool = SerialPortPool.GetSocketPool("test");
            var settings = new SerialPortSettings(9600, 8, Parity.None, StopBits.One);
            var client = BRIVIRIOClientFactory.Create(SocketPool.GetSocketPool("test"), serialPool);
            client.CurrentConnection = ConnectionType.RS;
            client.ChangeRSSetting(7, settings);

            var result = client.SendToUnit("@GIV");

            Assert.False(result.IsSuccess);
            // The connection text is built from "[RS232C]", the port number, baud rate, data bits,
            // parity and stop bits, in that order.
            Assert.Equal("[RS232C],7,9600,8,None,One", result.Connection);
        }

        [Fact]
        public void Synchronizer_LoadsRepliesIntoTheUnit()
        {
            var dispatcher = new Dispatcher();
            var unit = ProductModelUnitFactory.Create("U1", ProductModel.DALSAVEL_S32, "1.10.00");
            unit.Subscribe(dispatcher);
            // The synchronizer parses each reply and dispatches its values, which reach the unit
            // because it subscribed to the same dispatcher.
            var sync = new DeviceToEntitySynchronizer(unit, CreateClient(standIn.Port), dispatcher);

            var result = sync.SendToUnit("@GSS,0", null);

            Assert.Equal(int.Parse(result.Message.Split(',')[3]), unit.GetValue("U1,BOARD,INPUT_BOARD,2"));
        }

        [Fact]
        public void DALSAVELReply_ToADFSUnit_ThrowsNothing()
        {
            var unit = ProductModelUnitFactory.Create("D1", ProductModel.DFS_01UHD, "1.00");
            var sync = new DeviceToEntitySynchronizer(unit, CreateClient(standIn.Port), new Dispatcher());

            var result = sync.SendToUnit("@GSS,0", null);

            Assert.StartsWith("@GSS,0,", result.Message);
        }

        /// <summary>
        /// Sets the DFS stand-in's settings, then loads them into a new unit through a synchronizer group.
        /// </summary>
        private DeviceToEntitySynchronizerGroup LoadDFSUnit(ProductModelUnit unit, Dispatcher dispatcher, params string[] settings)
        {
            var client = CreateClient(dfsStandIn.Port);
            foreach (var setting in settings) { Assert.Equal(setting, client.SendToUnit(setting).Message); }
            // The unit subscribes before the load so the values the group dispatches land in it.
            unit.Subscribe(dispatcher);
            var group = new DeviceToEntitySynchronizerGroup(SocketPool.GetSocketPool("test"), SerialPortPool.GetSocketPool("test"));
            group.AddLANConnection(unit, dispatcher, "127.0.0.1", dfsStandIn.Port);
            // Loads every setting of the listed units, given by ProductID, over the LAN connection
            // just added.
            group.LoadAllSettingToUnit(new[] { unit.ProductID });
            return group;
        }

        [Fact]
        public void LoadAll_StoresTheDFSUnitsSettings()
        {
            var unit = ProductModelUnitFactory.Create("D1", ProductModel.DFS_01UHD, "1.00");
            var settings = new[] { "@SSL,42", "@SAT,2,5", "@SSP,3", "@SOT,0,30", "@SAF,0,1,1,0,2,1,3,0,4,0,5,1,6,0", "@SDI,2" };

            LoadDFSUnit(unit, new Dispatcher(), settings);

            Assert.Equal(settings, new[] { OutputLevelCommand.Create(unit), TestToneCommand.Create(unit), SpeakerCommand.Create(unit),
                OutputResolutionCommand.Create(unit), AudioFormatCommand.Create(unit), DeepColorInputCommand.Create(unit) });
        }

        [Fact]
        public void DFSReply_OutsideItsSetCommandsValues_IsNotStored()
        {
            var dispatcher = new Dispatcher();
            var unit = ProductModelUnitFactory.Create("D1", ProductModel.DFS_01UHD, "1.00");
            unit.Subscribe(dispatcher);

            // The test tone's second value may be 0-11, so 12 is refused.
            var result = new GetDFSTestToneResponse(unit, dispatcher).Response("@GAT,2,12");

            Assert.Equal(BRIVIRIOCommandErrorCode.PARAMETER_ERROR, result.ErrorCode);
            // The refused reply leaves the unit's default test tone, which is built as @SAT,0,0.
            Assert.Equal("@SAT,0,0", TestToneCommand.Create(unit));
        }

        [Fact]
        public void LoadThenApply_ChangesOnlyTheChangedSetting()
        {
            var dispatcher = new Dispatcher();
            var unit = ProductModelUnitFactory.Create("D2", ProductModel.DFS_01UHD, "1.00");
            var group = LoadDFSUnit(unit, dispatcher, "@SSL,42", "@SAT,1,4", "@SSP,5");
            // Only the output level is changed in the unit, from the loaded 42 to 7.
            dispatcher.Dispatch("D2,Audio,OutputLevel", 7);

            group.ApplyAllSettingToUnit(new[] { "D2" });

            var client = CreateClient(dfsStandIn.Port);
            // A get without arguments returns the stored values: the level now reads 7, while test
            // tone and speaker still read what LoadDFSUnit set.
            Assert.Equal("@GSL,7", client.SendToUnit("@GSL").Message);
            Assert.Equal("@GAT,1,4", client.SendToUnit("@GAT").Message);
            Assert.Equal("@GSP,5", client.SendToUnit("@GSP").Message);
        }

        [Fact]
        public void ApplyAll_SendsTheDFSUnitsSettings()
        {
            var dispatcher = new Dispatcher();
            var unit = ProductModelUnitFactory.Create("D1", ProductModel.DFS_01UHD, "1.00");
            unit.Subscribe(dispatcher);
            // Rotate.Deg180 is sent as 2, as the @GWR read below shows.
            dispatcher.Dispatch("D1,OutputTiming,OutputRotate", Rotate.Deg180);
            dispatcher.Dispatch("D1,LAN,GatewayAddress", new GatewayAddressValueObject("10.0.0.254"));
            var client = CreateClient(dfsStandIn.Port);
            var replies = new List<string>();
            client.CommandReceived += (s, r) => replies.Add(r.Message);

            new DeviceToEntitySynchronizer(unit, client, dispatcher).ApplyAllSettingToUnit();

            // One reply is counted for each command the apply sends, 16 here, and none of them may
            // be an error.
            Assert.Equal(16, replies.Count);
            Assert.DoesNotContain(replies, m => m.StartsWith("@ERR"));
            Assert.Equal("@GWR,2", client.SendToUnit("@GWR").Message);
            // The gateway value object is sent as four numbers and reads back as 10,0,0,254.
            Assert.Equal("@GGW,10,0,0,254", client.SendToUnit("@GGW").Message);
        }

        [Theory]
        [InlineData("@GEW,3,1", BRIVIRIOCommandErrorCode.Success, 1)]
        [InlineData("@GEW,3,5", BRIVIRIOCommandErrorCode.PARAMETER_ERROR, null)]
        [InlineData("@GEW,3", BRIVIRIOCommandErrorCode.PARAMETER_ERROR, null)]
        public void Parser_StoresOnlyValidReplies(string reply, BRIVIRIOCommandErrorCode code, object stored)
        {
            var dispatcher = new Dispatcher();
            var unit = ProductModelUnitFactory.Create("U1", ProductModel.DALSAVEL_S32, "1.10.00");
            unit.Subscribe(dispatcher);
            var path = "U1,MULTI_WINDOW,VIDEO_SYNC_PROCESSING,3";
            var before = unit.GetValue(path);

            var result = new GetWindowSyncProcessingResponse(unit, dispatcher).Response(reply);

            Assert.Equal(code, result.ErrorCode);
            // A null expected value means the reply must leave the setting as it was before the
            // parse. That applies to 5, which is outside 0-1, and to a reply with no value.
            Assert.Equal(stored ?? before, unit.GetValue(path));
        }
    }
}
