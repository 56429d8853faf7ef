using System;
using System.Diagnostics;
using System.IO;
using System.IO.Ports;
using System.Reflection;
using System.Threading;
using Xunit;

namespace AlnoLin.Tests
{
    /// <summary>
    /// Test helper: a pseudo-terminal pair made by socat. The library's device class opens the
    /// program end; the test plays the device on the other end.
    /// </summary>
    internal sealed class SerialPair : IDisposable
    {
        private const string ChildMark = "ALNOLIN_TESTS_SERIAL_CHILD";
        private readonly string folder = Path.Combine(Path.GetTempPath(), "alnolin-serial-" + Guid.NewGuid().ToString("N"));
        private readonly Process socat;
        public readonly string ProgramEnd, DeviceEnd;
        public readonly SerialPort Device;

        public SerialPair()
        {
            Directory.CreateDirectory(folder);
            ProgramEnd = Path.Combine(folder, "program");
            DeviceEnd = Path.Combine(folder, "device");
            socat = Process.Start(new ProcessStartInfo("socat",
                "pty,raw,echo=0,link=" + ProgramEnd + " pty,raw,echo=0,link=" + DeviceEnd) { UseShellExecute = false });
            WaitFor(() => File.Exists(ProgramEnd) && File.Exists(DeviceEnd));
            Device = new SerialPort(DeviceEnd) { ReadTimeout = 5000 };
            Device.Open();
        }

        /// <summary>Reads exactly count bytes that the program end sent.</summary>
        public byte[] ReadFromProgram(int count)
        {
            var bytes = new byte[count];
            for (int read = 0; read < count; )
                read += Device.Read(bytes, read, count - read);
            return bytes;
        }

        /// <summary>
        /// Mono's SerialPort never raises DataReceived. Once the bytes wait in the program's port,
        /// this raises it on that port, as the .NET runtime does.
        /// </summary>
        public static void RaiseDataReceived(SerialPort port, int bytes)
        {
            WaitFor(() => port.BytesToRead >= bytes);
            const BindingFlags hidden = BindingFlags.Instance | BindingFlags.NonPublic;
            object args = Activator.CreateInstance(typeof(SerialDataReceivedEventArgs), hidden, null, new object[] { SerialData.Chars }, null);
            typeof(SerialPort).GetMethod("OnDataReceived", hidden, null, new[] { typeof(SerialDataReceivedEventArgs) }, null)
                .Invoke(port, new[] { args });
        }

        public static void WaitFor(Func<bool> done)
        {
            var clock = Stopwatch.StartNew();
            while (!done() && clock.Elapsed < TimeSpan.FromSeconds(10))
                Thread.Sleep(20);
        }

        /// <summary>
        /// A pseudo-terminal refuses the modem-line ioctls that Mono's SerialPort makes on
        /// opening, so a serial test runs in a child test run with pty_modem_lines.c preloaded.
        /// Returns true in the parent, after the child has passed; false in the child, which then
        /// runs the test's body.
        /// </summary>
        public static bool RanInChildRun(string testMethod)
        {
            if (Environment.GetEnvironmentVariable(ChildMark) != null)
                return false;
            string tests = Path.GetDirectoryName(new Uri(typeof(SerialPair).Assembly.CodeBase).LocalPath);
            string shim = Path.Combine(Path.GetTempPath(), "alnolin-pty-modem-lines.so");
            Run("gcc", "-shared -fPIC -o " + shim + " " + Path.Combine(tests, "pty_modem_lines.c") + " -ldl", null);
            var child = new ProcessStartInfo("mono", "\"" + Environment.GetCommandLineArgs()[0] + "\" \""
                + Path.Combine(tests, "AlnoLin.Tests.dll") + "\" -parallel none -noappdomain -method \"" + typeof(SerialDeviceTests).FullName + "." + testMethod + "\"");
            child.EnvironmentVariables["LD_PRELOAD"] = shim;
            child.EnvironmentVariables[ChildMark] = "1";
            Run(null, null, child);
            return true;
        }

        private static void Run(string program, string arguments, ProcessStartInfo start)
        {
            start = start ?? new ProcessStartInfo(program, arguments);
            start.UseShellExecute = false;
            start.RedirectStandardOutput = true;
            start.RedirectStandardError = true;
            using (Process process = Process.Start(start))
            {
                string output = process.StandardOutput.ReadToEnd() + process.StandardError.ReadToEnd();
                process.WaitForExit();
                Assert.True(process.ExitCode == 0 && (program != null || output.Contains("Total: 1, Errors: 0, Failed: 0")), start.FileName + " " + start.Arguments + "\n" + output);
            }
        }

        public void Dispose()
        {
            Device.Close();
            socat.Kill();
            socat.WaitForExit();
            Directory.Delete(folder, true);
        }
    }
}
