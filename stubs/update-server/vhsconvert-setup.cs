// Stand-in for the update installer that stubs/update-server serves as update/vhsconvert-setup.exe,
// built with: mcs -out:stubs/update-server/update/vhsconvert-setup.exe stubs/update-server/vhsconvert-setup.cs
// The program downloads it and starts it with "/Update /D=<program folder>" before it ends. A managed
// program, so that Mono runs it. It installs nothing: it notes in that folder what it was handed.
using System;
using System.IO;

class Setup
{
    static void Main()
    {
        string handed = Environment.CommandLine;
        int folder = handed.IndexOf("/D=");
        string target = folder < 0 ? "." : handed.Substring(folder + 3).Trim();
        File.WriteAllText(Path.Combine(target, "update-handed-over.txt"), handed + Environment.NewLine);
    }
}
