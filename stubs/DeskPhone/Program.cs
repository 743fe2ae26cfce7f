// Stand-in for the desk phone: answers the FortiNet (/cgi-bin/api-make_call?phonenumber=N) and Yealink (/servlet?key=number=N) dial requests over HTTP on 127.0.0.1, and appends each number it was asked to dial to /tmp/deskphone-<port>.txt (emptied at start).
var port = Environment.GetEnvironmentVariable("GARVALIA_PHONEPORT") ?? "9443";
var dialed = $"/tmp/deskphone-{port}.txt";
File.Delete(dialed);

var builder = WebApplication.CreateBuilder(args);
builder.Logging.SetMinimumLevel(LogLevel.Warning);
var app = builder.Build();
IResult Dial(HttpContext c, string number)
{
    // Like the phone, a request without credentials is challenged first.
    if (!c.Request.Headers.ContainsKey("Authorization"))
    {
        c.Response.Headers.WWWAuthenticate = "Basic realm=\"phone\"";
        return Results.Unauthorized();
    }
    if (string.IsNullOrEmpty(number)) return Results.BadRequest("no number");
    lock (app) File.AppendAllText(dialed, number + "\n");
    return Results.Text("OK");
}
app.MapGet("/cgi-bin/api-make_call", (HttpContext c) => Dial(c, c.Request.Query["phonenumber"]));
app.MapGet("/servlet", (HttpContext c) => Dial(c, c.Request.Query["key"].ToString().Replace("number=", "")));
app.Run($"http://127.0.0.1:{port}");
