/*
 * Tests the WcfCalutes page end to end over HTTP. The PageServed fixture runs start.sh once for
 * the test class and polls until the page answers. Post replays a browser's form post: it fetches
 * the page first and copies its view-state and event-validation fields back. Result pulls
 * TextBox3's value out of the returned HTML. One test checks the five buttons with the inputs 1
 * and 4; the other expects a failed post whose error page names Double.Parse's FormatException.
 */
using System;
using System.Collections.Specialized;
using System.Diagnostics;
using System.IO;
using System.Net;
using System.Text.RegularExpressions;
using System.Threading;
using Xunit;

namespace CalServices.Tests
{
    /// <summary>
    /// Serves the page with README's start command (the calculator's stand-in, fastcgi-mono-server4
    /// and nginx) while the tests run.
    /// </summary>
    public sealed class PageServed : IDisposable
    {
        public const string Url = "http://127.0.0.1:8080/WcfCalutes.aspx";
        private readonly Process start;

        public PageServed()
        {
            // The script is found four directories above the test binary's folder, so this path
            // depends on the build output layout.
            string script = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "../../../../start.sh");
            start = Process.Start(new ProcessStartInfo("bash", "\"" + script + "\"") { UseShellExecute = false });
            // The first request compiles the page, so it may take a while to answer.
            for (int i = 0; ; i++)
            {
                // Retries once a second on WebException only. At i = 120 the filter no longer
                // matches, so after 121 failed tries the exception leaves the constructor.
                try
                {
                    new WebClient().DownloadString(Url);
                    return;
                }
                catch (WebException) when (i < 120)
                {
                    Thread.Sleep(1000);
                }
            }
        }

        public void Dispose()
        {
            // Sends SIGTERM to the bash process running start.sh, then waits for it to end.
            Process.Start("kill", "-TERM " + start.Id).WaitForExit();
            start.WaitForExit();
        }
    }

    public class WcfCalutesTests : IClassFixture<PageServed>
    {
        /// <summary>Types x and y into the first two boxes and presses the button, as a browser posts the form.</summary>
        private static string Post(string x, string y, string button)
        {
            var client = new WebClient();
            string page = client.DownloadString(PageServed.Url);
            // TextBox3 is posted empty. Posting the pressed button's name is how ASP.NET learns
            // which button raised the postback.
            var form = new NameValueCollection { { "TextBox1", x }, { "TextBox2", y }, { "TextBox3", "" }, { button, "" } };
            foreach (string hidden in new[] { "__VIEWSTATE", "__EVENTVALIDATION" })
                form.Add(hidden, WebUtility.HtmlDecode(Regex.Match(page, "id=\"" + hidden + "\" value=\"([^\"]*)\"").Groups[1].Value));
            return System.Text.Encoding.UTF8.GetString(client.UploadValues(PageServed.Url, form));
        }

        private static string Result(string page)
        {
            // Matches only an input tag whose value attribute comes before name="TextBox3". If
            // there is no such tag, the result is an empty string.
            return Regex.Match(page, "<input[^>]*value=\"([^\"]*)\"[^>]*name=\"TextBox3\"").Groups[1].Value;
        }

        [Fact]
        public void EachButtonShowsTheRemoteResult()
        {
            // With 1 and 4, the expected results are 1+4, 1-4, 1*4, 1/4 printed as 0.25, and 1 in
            // 4 as a percentage, 25 with a percent sign.
            Assert.Equal("5", Result(Post("1", "4", "Button1")));
            Assert.Equal("-3", Result(Post("1", "4", "Button2")));
            Assert.Equal("4", Result(Post("1", "4", "Button3")));
            Assert.Equal("0.25", Result(Post("1", "4", "Button4")));
            Assert.Equal("25%", Result(Post("1", "4", "Button5")));
        }

        [Fact]
        public void NonNumericInputFailsInParse()
        {
            // A server error makes UploadValues throw WebException. Its Response still carries the
            // error page, which is read for the exception type and the failing method.
            var refused = Assert.Throws<WebException>(() => Post("one", "4", "Button1"));
            string page = new StreamReader(refused.Response.GetResponseStream()).ReadToEnd();
            Assert.Contains("System.FormatException", page);
            Assert.Contains("System.Double.Parse", page);
        }
    }
}
