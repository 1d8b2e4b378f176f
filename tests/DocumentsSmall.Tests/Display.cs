using System;
using System.Diagnostics;
using System.IO;
using System.Threading;

namespace DocumentsSmall.Tests
{
    /// <summary>
    /// WinForms under Mono needs an X display: where none is set, one Xvfb is started for the
    /// test run.
    /// </summary>
    internal static class Display
    {
        private static readonly object Gate = new object();
        private static Process _xvfb;

        public static void Ensure()
        {
            lock (Gate)
            {
                if (!string.IsNullOrEmpty(Environment.GetEnvironmentVariable("DISPLAY")) || Environment.OSVersion.Platform != PlatformID.Unix)
                    return;
                int number = 90 + Process.GetCurrentProcess().Id % 100;
                // The shell stops the server once this test process has ended.
                int pid = Process.GetCurrentProcess().Id;
                _xvfb = Process.Start(new ProcessStartInfo("/bin/sh", $"-c \"Xvfb :{number} -nolisten tcp -screen 0 1024x768x24 >/dev/null 2>&1 & x=$!; while kill -0 {pid} 2>/dev/null; do sleep 1; done; kill $x\"") { UseShellExecute = false });
                for (int i = 0; i < 50 && !File.Exists($"/tmp/.X11-unix/X{number}"); i++)
                    Thread.Sleep(100);
                Environment.SetEnvironmentVariable("DISPLAY", $":{number}");
            }
        }
    }
}
