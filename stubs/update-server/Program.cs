// Stand-in for the two web servers that Arbeitszeiterfassung's start (Form_Splash) calls:
// az-counter.example (version.ini, Zeiterfassung.exe) and update.example (Update.exe).
// Serves the files of <folder>/<host>/ for GET, the host taken from the request's Host header, so the
// program reaches it as an HTTP proxy (http_proxy=http://127.0.0.1:<port>). Listens on 127.0.0.1 only.
// Usage: dotnet UpdateServer.dll <folder> <port>
var ordner = Path.GetFullPath(args[0]);
var app = WebApplication.Create();
app.Urls.Add("http://127.0.0.1:" + args[1]);
app.MapGet("/{**datei}", (HttpContext c, string datei) =>
{
    var pfad = Path.Combine(ordner, c.Request.Host.Host, datei ?? "");
    return File.Exists(pfad) ? Results.File(pfad, "application/octet-stream") : Results.NotFound();
});
app.Run();
