// Stand-in for the remote-support program (a host that lets support see this machine, which is
// not rebuilt here). The web-API stand-in serves this build at
// support.example/teamviewer/TeamViewerQS.exe; when the program runs it, it records that it was
// started, in $DESKTOP_OPEN_LOG as stubs/bin does for what the desktop opens, and exits.
using System;
using System.IO;

static class TeamViewerQS
{
    static void Main()
    {
        var log = Environment.GetEnvironmentVariable("DESKTOP_OPEN_LOG") ?? "/tmp/desktop-open.log";
        File.AppendAllText(log, "TeamViewerQS started" + Environment.NewLine);
    }
}
