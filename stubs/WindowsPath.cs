// Shared by the C# stand-ins (each project compiles this file in): the program names files with
// Windows paths, '\' separators and any letter case.
using System;
using System.IO;

internal static class WindowsPath
{
    /// <summary>
    /// The path with '/' separators and each part that does not exist as written matched, without
    /// regard to letter case, to the name the file system holds; parts not found stay as given.
    /// </summary>
    internal static string Find(string path)
    {
        string p = path.Replace('\\', '/');
        if (File.Exists(p) || Directory.Exists(p))
            return p;
        string cur = p.StartsWith("/") ? "/" : "";
        foreach (string part in p.Split('/'))
        {
            if (part.Length == 0)
                continue;
            string next = cur.Length == 0 ? part : Path.Combine(cur, part);
            string dir = cur.Length == 0 ? "." : cur;
            if (!File.Exists(next) && !Directory.Exists(next) && Directory.Exists(dir))
            {
                foreach (string entry in Directory.GetFileSystemEntries(dir))
                {
                    if (string.Equals(Path.GetFileName(entry), part, StringComparison.OrdinalIgnoreCase))
                    {
                        next = cur.Length == 0 ? Path.GetFileName(entry) : entry;
                        break;
                    }
                }
            }
            cur = next;
        }
        return cur;
    }
}
