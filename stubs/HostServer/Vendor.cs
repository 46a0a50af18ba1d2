// Stand-in for the vendor's update server (https://licensing.vendor.example/) as the updater module
// calls it: "?qt=get-version&productid=..&hwid=.." answers the latest version number, and
// "Update.aspx?fileid=0&productid=..&hwid=.." serves the updater program. Files, under
// /var/lib/renrarex-stubs/vendor/ (made by stubs/setup), read on every request:
//   version.txt  the version number it answers.
//   updater.exe  the file Update.aspx serves.
static class VendorStandIn
{
    public const string Host = "licensing.vendor.example";

    public static void Map(WebApplication app, string dir)
    {
        app.MapGet("/", (string? qt) => qt == "get-version"
            ? Results.Text(File.ReadAllText(Path.Combine(dir, "version.txt")).Trim())
            : Results.BadRequest()).RequireHost(Host);

        app.MapGet("/Update.aspx", () =>
        {
            var file = Path.Combine(dir, "updater.exe");
            return File.Exists(file) ? Results.File(file, "application/octet-stream", "updater.exe") : Results.NotFound();
        }).RequireHost(Host);
    }
}
