// Stand-in for the SugarCRM server: its PHP REST service under /sugarcrm/rest/ and its SOAP service /sugarcrm/soap.php, over HTTPS on 127.0.0.1 with a self-signed certificate.
using System.Collections.Concurrent;
using System.Globalization;
using System.Net;
using System.Security.Cryptography;
using System.Security.Cryptography.X509Certificates;
using System.Xml.Linq;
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
// The SOAP service (SOAP 1.1, RPC/encoded, as CandyWrapper's proxy sends it): the operation is the Body's first element,
// objects follow it and are found by href/id. Sessions live in memory; document bytes are kept in a folder under their revision id.
XNamespace Env = "http://schemas.xmlsoap.org/soap/envelope/";
var sessions = new ConcurrentDictionary<string, string>();
var uploads = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), $"sugarserver-{port}-upload")).FullName;
app.MapPost("/sugarcrm/soap.php", async (HttpRequest q) =>
{
    try
    {
        var body = (await XDocument.LoadAsync(q.Body, LoadOptions.None, default)).Root.Elements().First(e => e.Name.LocalName == "Body");
        var op = body.Elements().First();
        XElement Arg(string name)
        {
            var a = op.Element(name);
            var href = (string)a?.Attribute("href");
            return href == null ? a : body.Elements().First(e => (string)e.Attribute("id") == href.TrimStart('#'));
        }
        string Text(XElement e, string name) => (string)e?.Element(name) ?? "";
        var session = Text(op, "session");
        XElement result = op.Name.LocalName switch
        {
            "login" => await Login(Text(Arg("user_auth"), "user_name"), Text(Arg("user_auth"), "password")),
            "get_user_id" => new XElement("return", sessions.TryGetValue(session, out var user) ? user : throw new SoapFault("Invalid Session ID")),
            "set_document_revision" => SetRevision(session, Text(Arg("note"), "id"), Text(Arg("note"), "file")),
            "get_document_revision" => await GetRevision(session, Text(op, "i")),
            var other => throw new SoapFault("Unknown operation " + other),
        };
        return Soap(new XElement(op.Name.LocalName + "Response", result));
    }
    catch (Exception e)
    {
        return Soap(new XElement(Env + "Fault", new XElement("faultcode", "SOAP-ENV:" + (e is SoapFault ? "Client" : "Server")), new XElement("faultstring", e.Message)), 500);
    }
});

app.Run();

// login: the user name and the password's MD5 against `users`; a new session on success.
async Task<XElement> Login(string userName, string md5)
{
    await using var c = new MySqlConnection(db.ConnectionString);
    await c.OpenAsync();
    await using var cmd = c.CreateCommand();
    cmd.CommandText = "SELECT `id` FROM `users` WHERE `user_name`=@u AND LOWER(`user_hash`)=LOWER(@h)";
    cmd.Parameters.AddWithValue("@u", userName);
    cmd.Parameters.AddWithValue("@h", md5);
    if (await cmd.ExecuteScalarAsync() is not string id)
        return Result("-1", Error("10", "Invalid Login", "Login attempt failed please check the username and password"));
    var session = Guid.NewGuid().ToString("N");
    sessions[session] = id;
    return Result(session, Error("0", "No Error", "No Error"));
}

XElement SetRevision(string session, string id, string file)
{
    if (!sessions.ContainsKey(session)) return Result("-1", InvalidSession());
    File.WriteAllBytes(Upload(id), Convert.FromBase64String(file));
    return Result(id, Error("0", "No Error", "No Error"));
}

// The bytes come back with the revision's row in `document_revisions`.
async Task<XElement> GetRevision(string session, string id)
{
    if (!sessions.ContainsKey(session)) return new XElement("return", InvalidSession());
    await using var c = new MySqlConnection(db.ConnectionString);
    await c.OpenAsync();
    await using var cmd = c.CreateCommand();
    cmd.CommandText = "SELECT r.`filename`, r.`revision`, d.`document_name` FROM `document_revisions` r LEFT JOIN `documents` d ON d.`id` = r.`document_id` WHERE r.`id`=@id";
    cmd.Parameters.AddWithValue("@id", id);
    await using var r = await cmd.ExecuteReaderAsync();
    if (!await r.ReadAsync() || !File.Exists(Upload(id)))
        return new XElement("return", Error("20", "Record Not Found", "The document revision was not found"));
    return new XElement("return", new XElement("document_revision", new XElement("id", id), new XElement("document_name", Text(r, 2)),
        new XElement("revision", Text(r, 1)), new XElement("filename", Text(r, 0)), new XElement("file", Convert.ToBase64String(File.ReadAllBytes(Upload(id))))),
        Error("0", "No Error", "No Error"));
}

string Upload(string id) => string.IsNullOrEmpty(id) || Path.GetFileName(id) != id ? throw new SoapFault("Bad revision id") : Path.Combine(uploads, id);

static XElement Result(string id, XElement error) => new("return", new XElement("id", id), error);
static XElement Error(string number, string name, string description) =>
    new("error", new XElement("number", number), new XElement("name", name), new XElement("description", description));
static XElement InvalidSession() => Error("11", "Invalid Session ID", "The session ID is invalid");

IResult Soap(XElement content, int status = 200) => Results.Text(
    new XElement(Env + "Envelope", new XAttribute(XNamespace.Xmlns + "SOAP-ENV", Env), new XElement(Env + "Body", content)).ToString(SaveOptions.DisableFormatting),
    "text/xml; charset=utf-8", statusCode: status);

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

// A fault the caller caused; it answers SOAP-ENV:Client.
class SoapFault(string message) : Exception(message);
