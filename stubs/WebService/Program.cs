// Stand-in for the employer's time-clock web service that the phone app talks to, which isn't
// here. Listens on 127.0.0.1 at the port given at start; serves the master-data lists and the
// device rows of the data file read at start, keeps posted bookings in memory and answers them
// per person and day. As the device-licence source it always answers "not licensed".
using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Text.Json.Nodes;
using Microsoft.AspNetCore.Builder;
using Microsoft.AspNetCore.Hosting;
using Microsoft.AspNetCore.Http;
using Microsoft.Extensions.Hosting;
using Microsoft.Extensions.Logging;

namespace Zeiterfassung.WebService
{
    public static class WebServiceStandIn
    {
        public static void Main(string[] args)
        {
            Start(int.Parse(args[0]), args[1]).WaitForShutdown();
        }

        public static WebApplication Start(int port, string dataFile)
        {
            var data = JsonNode.Parse(File.ReadAllText(dataFile)).AsObject();
            var bookings = new List<JsonNode>();
            var builder = WebApplication.CreateBuilder();
            builder.Logging.ClearProviders();
            builder.WebHost.UseUrls($"http://127.0.0.1:{port}");
            var app = builder.Build();

            app.MapGet("/", () => "Zeiterfassung web service stand-in");

            // The device row by IMEI, never licensed whatever the data file holds.
            app.MapGet("/api/DeviceUserInfo/{imei}", (string imei) =>
            {
                var row = data["DeviceUserInfo"]?.AsArray().FirstOrDefault(d => (string)d["Imei"] == imei)?.DeepClone();
                if (row == null)
                {
                    return Results.NotFound();
                }
                row["Licenced"] = false;
                row["LicenceLevel"] = 0;
                return Results.Json(row);
            });

            app.MapPost("/api/Zeitbuchung", (JsonObject booking) =>
            {
                lock (bookings)
                {
                    bookings.Add(booking);
                }
                return Results.Ok();
            });

            // A person's bookings of a day: PersNr as the app stores it (hex), the day as yyyyMMdd.
            app.MapGet("/api/Zeitbuchung/{persNr}/{day}", (string persNr, string day) =>
            {
                lock (bookings)
                {
                    return Results.Json(new JsonArray(bookings.Where(b => (string)b["PersNr"] == persNr && (string)b["DateEntered"] == day).Select(b => b.DeepClone()).ToArray()));
                }
            });

            // The master-data lists: Vorlauftasten, Kunden, Projekt, Auftrag, AuftragPositionen,
            // Kostenstellen, FlexKostenstellen.
            app.MapGet("/api/{list}", (string list) =>
                list != "DeviceUserInfo" && data[list] is JsonArray rows ? Results.Json(rows) : Results.NotFound());

            app.Start();
            return app;
        }
    }
}
