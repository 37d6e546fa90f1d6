// Stand-in for the ActiveCID caller-ID modem library (ActiveCID.Net_2010.clsMain), a device stand-in written
// from the EPOS's calls (frmMainEposScreenNew): Initialise opens the serial port named by Port (a COM port,
// or a pseudo-terminal here) and reads one line per call event, raising IncomingCall:
//   CALL <number> [name]   ringing; number "P" = withheld, "O" = unavailable
//   ANSWER | HANGUP | END | HOLD | IDLE
// Anything else, and a port that can't be opened, raises OnError.
using System;
using System.IO.Ports;

namespace ActiveCID.Net_2010
{
    public class clsMain
    {
        public enum CallStatus { InIdleState, RingingState, ConnectedState, HoldState, HungUpState, CallTerminated }
        public enum CallCodes { NONE, LONG_DISTANCE_AREA, PRIVATE_NUMBER }
        public enum CallTypes { VoiceCall, RingBackCall, MessageWaitingCall }
        public enum SystemErrors { PortError, DataError }

        public delegate void IncomingCallEventHandler();
        public delegate void OnErrorEventHandler(SystemErrors nError, string sDescription);
        public event IncomingCallEventHandler IncomingCall;
        public event OnErrorEventHandler OnError;

        public string Port { get; set; } = "";
        public CallStatus CurrentCallStatus { get; private set; } = CallStatus.InIdleState;
        public CallCodes ReasonNoNumber { get; private set; }
        public CallCodes ReasonNoName { get; private set; }
        public CallTypes CallType { get; private set; }
        public string PhoneNumber { get; private set; } = "";
        public string CallingLineName { get; private set; } = "";
        public DateTime DateTime { get; private set; }
        public string NetworkSysStatus { get; private set; } = "";
        SerialPort port;

        public void Initialise()
        {
            try
            {
                port?.Close();
                port = new SerialPort(Port, 9600) { NewLine = "\n" };
                port.Open();
                NetworkSysStatus = "Connected on " + Port;
                new System.Threading.Thread(ReadLines) { IsBackground = true }.Start();
            }
            catch (Exception ex) { NetworkSysStatus = "Not connected"; OnError?.Invoke(SystemErrors.PortError, ex.Message); }
        }

        void ReadLines()
        {
            while (port != null && port.IsOpen)
            {
                string line;
                try { line = port.ReadLine().Trim(); } catch (Exception ex) { OnError?.Invoke(SystemErrors.PortError, ex.Message); return; }
                if (line.Length > 0) Parse(line);
            }
        }

        /// <summary>Takes one line from the unit (see the top of this file).</summary>
        public void Parse(string line)
        {
            string[] f = line.Split(new[] { ' ' }, 3, StringSplitOptions.RemoveEmptyEntries);
            switch (f[0].ToUpperInvariant())
            {
                case "CALL":
                    string number = f.Length > 1 ? f[1] : "O";
                    ReasonNoNumber = number == "P" ? CallCodes.PRIVATE_NUMBER : number == "O" ? CallCodes.LONG_DISTANCE_AREA : CallCodes.NONE;
                    PhoneNumber = ReasonNoNumber == CallCodes.NONE ? number : "";
                    CallingLineName = f.Length > 2 ? f[2] : "";
                    ReasonNoName = CallingLineName.Length > 0 ? CallCodes.NONE : ReasonNoNumber == CallCodes.PRIVATE_NUMBER ? CallCodes.PRIVATE_NUMBER : CallCodes.LONG_DISTANCE_AREA;
                    CallType = CallTypes.VoiceCall;
                    DateTime = DateTime.Now;
                    CurrentCallStatus = CallStatus.RingingState; break;
                case "ANSWER": CurrentCallStatus = CallStatus.ConnectedState; break;
                case "HANGUP": CurrentCallStatus = CallStatus.HungUpState; break;
                case "END": CurrentCallStatus = CallStatus.CallTerminated; break;
                case "HOLD": CurrentCallStatus = CallStatus.HoldState; break;
                case "IDLE": CurrentCallStatus = CallStatus.InIdleState; break;
                default: OnError?.Invoke(SystemErrors.DataError, "Unknown line from caller ID unit: " + line); return;
            }
            IncomingCall?.Invoke();
        }
    }
}
