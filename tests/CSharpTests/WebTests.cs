/*
 * Tests three web parts, each served by ./run once per test class through an xUnit class fixture
 * that starts it in its constructor and stops it on Dispose. MathServiceTests posts SOAP envelopes
 * and reads results or faults, CalculatorPageTests replays Web Forms postbacks that carry the
 * page's hidden state fields, and ScoreClientTests runs the 082 example against the score service
 * and reads the stored score straight from the service's SQLite file.
 */
using System;
using System.IO;
using System.Linq;
using System.Net;
using System.Text.RegularExpressions;
using Mono.Data.Sqlite;
using Xunit;

/// <summary>
/// Each host names its part and the page polled until the server answers.
/// </summary>
public class MathServiceHost : Parts.Web { public MathServiceHost() : base("047_MathService", "MathService.asmx") { } }
public class CalculatorHost : Parts.Web { public CalculatorHost() : base("103_123", "WebForm1.aspx") { } }
public class ScoreServiceHost : Parts.Web { public ScoreServiceHost() : base("106_wsTetris", "wsTetris.asmx") { } }

public class MathServiceTests : IClassFixture<MathServiceHost>
{
    readonly MathServiceHost web;
    public MathServiceTests(MathServiceHost web) => this.web = web;

    /// <summary>
    /// A SOAP 1.1 envelope with the method element in the tempuri namespace; the method name also
    /// becomes the SOAPAction header.
    /// </summary>
    string Call(string method, string arguments) => web.Post("MathService.asmx",
        "<?xml version=\"1.0\"?><soap:Envelope xmlns:soap=\"http://schemas.xmlsoap.org/soap/envelope/\"><soap:Body>" +
        $"<{method} xmlns=\"http://tempuri.org/\">{arguments}</{method}></soap:Body></soap:Envelope>", method);

    [Theory]
    [InlineData("Add", "<a>2</a><b>5</b>", "7")]
    [InlineData("Subtract", "<A>7</A><B>2</B>", "5")]
    [InlineData("Multiply", "<A>6</A><B>7</B>", "42")]
    [InlineData("Divide", "<A>7</A><B>2</B>", "3.5")]
    public void AnswersWithItsResult(string method, string arguments, string result)
    {
        // Add takes lower-case a and b while the others take A and B, since element names must
        // match the service's parameter names; Divide of 7 and 2 is expected as 3.5, not 3.
        Assert.Contains($"<{method}Result>{result}</{method}Result>", Call(method, arguments));
    }

    [Theory]
    [InlineData("Add", "<a>2147483647</a><b>1</b>")]
    [InlineData("Multiply", "<A>65536</A><B>65536</B>")]
    public void PastTheIntRangeAnswersWithTheOverflowFault(string method, string arguments)
    {
        // A SOAP fault comes back with an HTTP error status, which WebClient raises as
        // WebException, so the fault text is read from its Response; 2147483647 + 1 and 65536 ×
        // 65536 = 4294967296 both pass int.MaxValue.
        var fault = Assert.Throws<WebException>(() => Call(method, arguments));
        Assert.Contains("System.OverflowException", new StreamReader(fault.Response.GetResponseStream()).ReadToEnd());
    }
}

public class CalculatorPageTests : IClassFixture<CalculatorHost>
{
    readonly CalculatorHost web;
    public CalculatorPageTests(CalculatorHost web) => this.web = web;

    /// <summary>Presses the page's buttons, one postback a key: digits, + - * /, = and C.</summary>
    string Press(string keys)
    {
        var html = web.Get("WebForm1.aspx");
        foreach (var key in keys)
        {
            // Each hidden field named with a leading double underscore is posted back with its
            // escaped value, so the page keeps its state from one key to the next.
            var state = Regex.Matches(html, "name=\"(__\\w+)\" id=\"\\w+\" value=\"([^\"]*)\"").Cast<Match>()
                .Select(m => m.Groups[1].Value + "=" + Uri.EscapeDataString(m.Groups[2].Value));
            // The button number is the key's place in the string plus one: '1' gives Button1, '0'
            // Button10, '=' Button11, 'C' Button16.
            html = web.Post("WebForm1.aspx", string.Join("&", state) + "&Button" + ("1234567890=+-*/C".IndexOf(key) + 1) + "=" + key);
        }
        return html;
    }

    /// <summary>
    /// Gives "" when the span is empty or missing, since a failed match's group value is empty.
    /// </summary>
    static string Label(string html, string id) => Regex.Match(html, $"<span id=\"{id}\">([^<]*)</span>").Groups[1].Value;

    [Theory]
    [InlineData("12+30=", "42")]
    [InlineData("7/2=", "3")]
    [InlineData("9-4+2=", "7")]
    [InlineData("2+8-3=", "7")]
    public void ShowsTheResult(string keys, string result)
    {
        Assert.Equal(result, Label(Press(keys), "Label_total"));
    }

    [Theory]
    [InlineData("=", "계산할 값을 입력하세요.")]
    [InlineData("*", "계산할 값을 입력하세요")]
    public void WithNothingEnteredPromptsForAValue(string keys, string prompt)
    {
        Assert.Equal(prompt, Label(Press(keys), "Label_cmd"));
    }

    [Fact]
    public void CClears()
    {
        var html = Press("12+3C");
        // The three labels joined are empty only if each is empty.
        Assert.Equal("", Label(html, "Label_val") + Label(html, "Label_oper") + Label(html, "Label_total"));
    }
}

public class ScoreClientTests : IClassFixture<ScoreServiceHost>
{
    /// <summary>
    /// The fixture is taken only so that the score service is running.
    /// </summary>
    public ScoreClientTests(ScoreServiceHost web) { }

    [Fact]
    public void ExampleStoresTheScoreItIsGiven()
    {
        // A fresh name makes sure the row found was written by this run.
        var name = "client-" + Guid.NewGuid().ToString("N");
        using (var example = Parts.Start(Path.Combine(Parts.Root, "run"), "082_TetrisWebReference1 " + name + " 1200"))
            example.WaitForExit();
        using (var db = new SqliteConnection("Data Source=" + Path.Combine(Parts.Root, "106_wsTetris/src/App_Data/nettetris.db")))
        {
            db.Open();
            var query = db.CreateCommand();
            query.CommandText = "SELECT score FROM score WHERE name = @name";
            query.Parameters.AddWithValue("@name", name);
            // SQLite integers come back as long, hence 1200L.
            Assert.Equal(1200L, query.ExecuteScalar());
        }
    }
}
