// Stand-in for the SugarCRM server: its PHP REST service under /sugarcrm/rest/, over HTTPS on 127.0.0.1 with a self-signed certificate.
using System.Globalization;
using System.Net;
using System.Security.Cryptography;
using System.Security.Cryptography.X509Certificates;
using MySqlConnector;

var db = new MySqlConnectionStringBuilder(Environment.GetEnvironmentVariable("GARVALIA_DB")
    ?? "Server=127.0.0.1;Port=3306;User ID=root;Password=;AllowUserVariables=true")
{
    // Rows come back as PHP's mysqli gives them: tinyint as a number, char(36) as text, zero dates kept; update counts matched rows.
    UseAffectedRows = false, TreatTinyAsBoolean = false, GuidFormat = MySqlGuidFormat.None, AllowZeroDateTime = true,
};
if (db.Database == "") db.Database = "sugarcrm";
var port = int.Parse(Environment.GetEnvironmentVariable("GARVALIA_PORT") ?? "8443");

var builder = WebApplication.CreateBuilder(args);
builder.Logging.SetMinimumLevel(LogLevel.Warning);
builder.WebHost.ConfigureKestrel(k => k.Listen(IPAddress.Loopback, port, l => l.UseHttps(SelfSigned())));
var app = builder.Build();

const string Rest = "/sugarcrm/rest/";
app.MapGet(Rest + "check.php", () => "2");
app.MapPost(Rest + "bigget.php", (HttpRequest q) => Sql(q, async (cmd, f) =>
{
    cmd.CommandText = f["sSelect"];
    await using var r = await cmd.ExecuteReaderAsync();
    var rows = new List<string> { string.Join("^%^%", Enumerable.Range(0, r.FieldCount).Select(r.GetName)) };
    while (await r.ReadAsync()) rows.Add(string.Join("^%^%", Enumerable.Range(0, r.FieldCount).Select(i => Text(r, i))));
    return string.Join("^^%^", rows);
}));
app.MapPost(Rest + "insert.php", (HttpRequest q) => Sql(q, async (cmd, f) =>
{
    var cols = Columns(cmd, f, "sTable");
    cmd.CommandText = $"INSERT INTO {Table(f["sTable"])} ({string.Join(",", cols.Select(c => c.Name))}) VALUES ({string.Join(",", cols.Select(c => c.Param))})";
    await cmd.ExecuteNonQueryAsync();
    return cmd.LastInsertedId.ToString(CultureInfo.InvariantCulture);
}));
app.MapPost(Rest + "update.php", (HttpRequest q) => Sql(q, async (cmd, f) =>
{
    var cols = Columns(cmd, f, "sTable", "sIdField", "sIdValue");
    cmd.Parameters.AddWithValue("@id", f["sIdValue"].ToString());
    cmd.CommandText = $"UPDATE {Table(f["sTable"])} SET {string.Join(",", cols.Select(c => c.Name + "=" + c.Param))} WHERE {Quote(f["sIdField"])}=@id";
    return (await cmd.ExecuteNonQueryAsync()).ToString(CultureInfo.InvariantCulture);
}));
app.MapPost(Rest + "statement.php", (HttpRequest q) => Sql(q, async (cmd, f) =>
{
    cmd.CommandText = f["sSQL"];
    await cmd.ExecuteNonQueryAsync();
    return "1";
}));
// The SOAP service, /sugarcrm/soap.php, is mapped here.

app.Run();

// Runs one request on its own connection; any failure answers HTTP 500 with the message.
async Task<IResult> Sql(HttpRequest q, Func<MySqlCommand, IFormCollection, Task<string>> job)
{
    try
    {
        var form = await q.ReadFormAsync();
        await using var c = new MySqlConnection(db.ConnectionString);
        await c.OpenAsync();
        await using var cmd = c.CreateCommand();
        return Results.Text(await job(cmd, form));
    }
    catch (Exception e) { return Results.Text(e.Message, statusCode: 500); }
}

// Every form field but the named ones is a column: a quoted name and a bound parameter.
static List<(string Name, string Param)> Columns(MySqlCommand cmd, IFormCollection f, params string[] skip) =>
    f.Keys.Where(k => !skip.Contains(k)).Select((k, i) =>
    {
        cmd.Parameters.AddWithValue("@p" + i, f[k].ToString());
        return (Quote(k), "@p" + i);
    }).ToList();

static string Quote(string name) =>
    string.IsNullOrEmpty(name) || name.Contains('`') ? throw new ArgumentException($"Bad identifier: {name}") : $"`{name}`";

// x, `x` and `db`.`x` are all accepted.
static string Table(string name) =>
    string.Join(".", (name ?? "").Split('.').Select(p => Quote(p.Trim().Trim('`'))));

static string Text(MySqlDataReader r, int i) => r.IsDBNull(i) ? "" : r.GetValue(i) switch
{
    MySqlDateTime d => $"{d.Year:0000}-{d.Month:00}-{d.Day:00} {d.Hour:00}:{d.Minute:00}:{d.Second:00}"[..(r.GetDataTypeName(i) == "DATE" ? 10 : 19)],
    byte[] b => System.Text.Encoding.UTF8.GetString(b),
    IFormattable v => v.ToString(null, CultureInfo.InvariantCulture),
    var v => v.ToString(),
};

static X509Certificate2 SelfSigned()
{
    using var key = RSA.Create(2048);
    var req = new CertificateRequest("CN=localhost", key, HashAlgorithmName.SHA256, RSASignaturePadding.Pkcs1);
    var san = new SubjectAlternativeNameBuilder();
    san.AddDnsName("localhost");
    san.AddIpAddress(IPAddress.Loopback);
    req.CertificateExtensions.Add(san.Build());
    return req.CreateSelfSigned(DateTimeOffset.Now.AddDays(-1), DateTimeOffset.Now.AddYears(5));
}
