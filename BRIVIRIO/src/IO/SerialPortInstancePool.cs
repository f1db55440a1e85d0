/*
 * Hands out one SerialPort object per COM port name and creates it on first request. The port list
 * and application name are static, so all instances of this class share the same pool and name.
 * Creating a port also creates a named Mutex from the application name and the port name.
 */
using System;
using System.Collections.Generic;
using System.IO.Ports;
using System.Linq;
using System.Threading;

namespace BRIVIRIO.IO
{
    /// <summary>
    /// SerialPortクラスのインスタンスプールクラスです。
    /// </summary>
    public class SerialPortInstancePool
    {
        /// <summary>
        /// 保持しているSerialPortのインスタンスです。
        /// </summary>
        private static List<SerialPort> SerialPorts { get; set; } = new List<SerialPort>();

        /// <summary>
        /// アプリケーション名の一意の名前を登録します。
        /// </summary>
        /// <param name="applicationName">アプリケーション名</param>
        public void RegisterApplicationName(string applicationName)
        {
            // This sets the static name for every instance. It needs to happen before a port is
            // first requested, because the Mutex name is built when the port is created.
            ApplicationName = applicationName;
        }

        /// <summary>
        /// 保持しているSerialPortのインスタンスを取得します。
        /// </summary>
        /// <param name="comPortNumber">COMポート番号</param>
        /// <returns>SerialPortのインスタンス</returns>
        public SerialPort GetInstance(int comPortNumber)
        {
            string comPortName = "COM" + comPortNumber.ToString();
            // After IfNeedCreateSerialPort the port is in the list, so the search finds it.
            IfNeedCreateSerialPort(comPortName);
            return SearchSerialPort(comPortName);
        }

        /// <summary>
        /// 指定したCOM名のインスタンスをプールから検索します。
        /// </summary>
        /// <param name="comPortName">COM名</param>
        /// <returns>SerialPortのインスタンス</returns>
        private SerialPort SearchSerialPort(string comPortName)
        {
            foreach (var serialPort in SerialPorts)
            {
                if (serialPort.PortName == comPortName) { return serialPort; }
            }

            throw new KeyNotFoundException();
        }

        /// <summary>
        /// プール内にSerialPortのインスタンスが存在するかを判定します。
        /// </summary>
        /// <param name="comPortName">判定するCOM名</param>
        /// <returns>プール内にSerialPortのインスタンスが存在するかどうか</returns>
        private bool ValidateSerialPort(string comPortName)
        {
            foreach (var serialPort in SerialPorts)
            {
                if (serialPort.PortName == comPortName) { return true; }
            }

            return false;
        }

        /// <summary>
        /// 必要に応じてSerialPortのインスタンスを生成します。
        /// </summary>
        /// <param name="comPortName"></param>
        private void IfNeedCreateSerialPort(string comPortName)
        {
            if (ValidateSerialPort(comPortName)) { return; }
            // The port gets only its name here; it is not opened.
            var serialPort = new SerialPort();
            serialPort.PortName = comPortName;

            // With no registered name, String.Join treats the null as empty, giving for example
            // "_COM3".
            var name = String.Join("_", ApplicationName, comPortName);
            Boolean createdNew = false;
            // The Mutex is requested as initially owned by the calling thread, and createdNew
            // receives whether it was newly created.
            var mutex = new Mutex(true, name, out createdNew);
            SerialPorts.Add(serialPort);
        }

        /// <summary>
        /// アプリケーション名です。
        /// </summary>
        private static string ApplicationName { get; set; }
    }
}
