/*
 * Drives the pole display, scale and caller-ID classes over a SerialPair: each device object opens
 * the program end, and the test reads the bytes it sent from the device end, writes the device's
 * replies there and then raises DataReceived by hand so the class parses them. Every test starts
 * with RanInChildRun and returns at once in the parent, so its body runs only in the child test
 * run. The scale and caller-ID tests also feed replies split across reads.
 */
using System;
using System.Linq;
using System.Text;
using AlnoLin.IO;
using Xunit;

namespace AlnoLin.Tests
{
    public class SerialDeviceTests
    {
        [Fact]
        public void PoleDisplayResetsPlacesTheCursorAndWritesGreekText()
        {
            if (SerialPair.RanInChildRun(nameof(PoleDisplayResetsPlacesTheCursorAndWritesGreekText)))
                return;
            using (var pair = new SerialPair())
            {
                var display = new PoleDisplay(PoleDisplays.ttrs220);
                display.SerialPort.PortName = pair.ProgramEnd;
                display.OpenSerialPort();
                display.Reset();
                display.Write(2, 5, "ΣΥΝΟΛΟ");
                byte[] text = Encoding.GetEncoding(737).GetBytes("ΣΥΝΟΛΟ");
                // After 0x1B 0x40 and 0x1F 0x24 come 5 and 2, the two numbers given to Write in
                // reverse order, then the text in code page 737.
                byte[] expected = new byte[] { 0x1B, 0x40, 0x1F, 0x24, 5, 2 }.Concat(text).ToArray();
                Assert.Equal(expected, pair.ReadFromProgram(expected.Length));
                display.Dispose();
            }
        }

        [Fact]
        public void ScaleAsksForItsDataAndReadsWeightPriceAndTotal()
        {
            if (SerialPair.RanInChildRun(nameof(ScaleAsksForItsDataAndReadsWeightPriceAndTotal)))
                return;
            using (var pair = new SerialPair())
            {
                var scale = new Scale(Scales.Elicom) { DieresiBaroys = 1000, DieresiTimis = 100, DieresiAksias = 100 };
                scale.SerialPort.PortName = pair.ProgramEnd;
                scale.OpenSerialPort();
                scale.SendDataCommandToScale();
                // The request is read from the device end as exactly three bytes before any reply
                // is written.
                Assert.Equal(new byte[] { 0x00, 0x00, 0x03 }, pair.ReadFromProgram(3));

                // Digits come least significant first: 1.250 kg at 2.50 a kilo, 3.13 in all.
                byte[] reply = { 0, 5, 2, 1, 0, 0, 0, 5, 2, 0, 0, 3, 1, 3, 0, 0, 0 };
                // The reply is written on the device end first; RaiseDataReceived then waits until
                // all 17 bytes are in the program's port before calling the handler, so the scale
                // sees a complete reply.
                pair.Device.Write(reply, 0, reply.Length);
                SerialPair.RaiseDataReceived(scale.SerialPort, reply.Length);

                Assert.Equal(1.25, scale.ScaleBaros);
                Assert.Equal(2.50m, scale.ScaleTimi);
                Assert.Equal(3.13m, scale.ScaleAksia);
                scale.CloseSerialPort();
            }
        }

        [Fact]
        public void ScaleReadsRepliesThatArriveTogetherOneAtATime()
        {
            if (SerialPair.RanInChildRun(nameof(ScaleReadsRepliesThatArriveTogetherOneAtATime)))
                return;
            using (var pair = new SerialPair())
            {
                var scale = new Scale(Scales.Elicom) { DieresiBaroys = 1000, DieresiTimis = 100, DieresiAksias = 100 };
                scale.SerialPort.PortName = pair.ProgramEnd;
                scale.OpenSerialPort();

                // 1.250 kg for 3.13, then 2.000 kg for 3.00, whose first 5 bytes come with the first.
                byte[] first = { 0, 5, 2, 1, 0, 0, 0, 5, 2, 0, 0, 3, 1, 3, 0, 0, 0 };
                byte[] second = { 0, 0, 0, 2, 0, 0, 0, 5, 1, 0, 0, 0, 0, 3, 0, 0, 0 };
                // 22 bytes: the whole 17-byte first reply plus the first 5 bytes of the second.
                pair.Device.Write(first.Concat(second.Take(5)).ToArray(), 0, 22);
                SerialPair.RaiseDataReceived(scale.SerialPort, 22);
                // The values still come from the first reply alone, so the partial second one was
                // not taken as a reply.
                Assert.Equal(1.25, scale.ScaleBaros);
                Assert.Equal(3.13m, scale.ScaleAksia);

                pair.Device.Write(second, 5, 12);
                // The remaining 12 bytes complete the second reply; the wait asks for 17, the five
                // sent earlier plus these twelve.
                SerialPair.RaiseDataReceived(scale.SerialPort, 17);
                Assert.Equal(2.0, scale.ScaleBaros);
                Assert.Equal(3.00m, scale.ScaleAksia);
                scale.CloseSerialPort();
            }
        }

        [Fact]
        public void CallerIdPreparesTheModemAndReadsTheCallersNumber()
        {
            if (SerialPair.RanInChildRun(nameof(CallerIdPreparesTheModemAndReadsTheCallersNumber)))
                return;
            using (var pair = new SerialPair())
            {
                var callerId = new CallerID();
                bool received = false;
                callerId.CallerDataReceived += (s, e) => received = true;
                callerId.SerialPort.PortName = pair.ProgramEnd;
                callerId.OpenSerialPort();
                // Opening the port sends the modem preparation command, 12 characters here, before
                // any call data arrives.
                Assert.Equal("at+vcid=1\r\n\n", Encoding.ASCII.GetString(pair.ReadFromProgram(12)));

                // One caller-ID record: a RING line and DATE, TIME and NMBR lines, each ended by
                // CR LF.
                pair.Device.Write("RING\r\nDATE=1214\r\nTIME=0930\r\nNMBR=2101234567\r\n");
                SerialPair.RaiseDataReceived(callerId.SerialPort, 43);
                Assert.True(received);
                Assert.Equal("2101234567", callerId.CallerData.CallFrom);
                Assert.Equal("1214", callerId.CallerData.CallDate);
                Assert.Equal("0930", callerId.CallerData.CallTime);

                // Answering sends ATA with the same CR LF LF ending as the preparation command.
                callerId.AnswerIncomingCall();
                Assert.Equal("ATA\r\n\n", Encoding.ASCII.GetString(pair.ReadFromProgram(6)));
                callerId.CloseSerialPort();
            }
        }

        [Fact]
        public void CallerIdReadsARecordThatArrivesInTwoReads()
        {
            if (SerialPair.RanInChildRun(nameof(CallerIdReadsARecordThatArrivesInTwoReads)))
                return;
            using (var pair = new SerialPair())
            {
                var callerId = new CallerID { ModemPrepareCommand = "" };
                bool received = false;
                callerId.CallerDataReceived += (s, e) => received = true;
                callerId.SerialPort.PortName = pair.ProgramEnd;
                callerId.OpenSerialPort();

                pair.Device.Write("RING\r\nDATE=1214\r\nTIME=09");
                // The first read stops inside TIME, after "09"; the event is raised for these 24
                // bytes alone.
                SerialPair.RaiseDataReceived(callerId.SerialPort, 24);
                pair.Device.Write("30\r\nNMBR=2101234567\r\n");
                // The remaining 21 bytes finish TIME and add NMBR; the asserts show both reads
                // were joined into one record.
                SerialPair.RaiseDataReceived(callerId.SerialPort, 21);
                Assert.True(received);
                Assert.Equal("0930", callerId.CallerData.CallTime);
                Assert.Equal("2101234567", callerId.CallerData.CallFrom);
                callerId.CloseSerialPort();
            }
        }
    }
}
