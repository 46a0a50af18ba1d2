// Stands in for the vendor's updater program, which the vendor update server stand-in (Vendor.cs)
// serves as updater.exe and the program starts after downloading it. It updates nothing: it only
// appends the arguments it was started with, one run a line, to updater-runs.log in the vendor
// stand-in's folder ($STUBS_DATA/vendor, /var/lib/renrarex-stubs/vendor by default) and exits.
// stubs/setup compiles it with Mono's mcs.
using System;
using System.IO;
using System.Linq;

static class Updater
{
    static void Main(string[] args)
    {
        var data = Environment.GetEnvironmentVariable("STUBS_DATA") ?? "/var/lib/renrarex-stubs";
        File.AppendAllText(Path.Combine(Path.Combine(data, "vendor"), "updater-runs.log"), DateTime.UtcNow.ToString("u") + " " +
            string.Join(" ", args.Select(a => a.Contains(" ") ? "\"" + a + "\"" : a).ToArray()) + Environment.NewLine);
    }
}
