/*
 * Code-behind for a calculator page that reads two numbers from TextBox1 and TextBox2, sends them
 * to a calculator service through a CalculatorClient proxy, and writes the returned value into
 * TextBox3. The handlers share no fields and depend on no call order; each click parses, calls and
 * displays on its own.
 */
using System;
using System.Web;
using System.Web.Security;
using System.Web.UI;
using System.Web.UI.HtmlControls;
using System.Web.UI.WebControls;
using System.Web.UI.WebControls.WebParts;

namespace CalServices
{
    public partial class WcfCalutes : System.Web.UI.Page
    {
        /// <summary>
        /// Left empty, so nothing is reset on load and the text boxes keep their posted values
        /// between clicks.
        /// </summary>
        protected void Page_Load(object sender, EventArgs e)
        {

        }
        /// <summary>
        /// Button1 to Button5 each build a new CalculatorClient per click and differ only in the
        /// service call. The using block closes the proxy, also when double.Parse throws
        /// FormatException on empty or non-numeric text before the service is called.
        /// </summary>
        protected void Button1_Click(object sender, EventArgs e)
        {
            using (CalculatorClient proxy = new CalculatorClient())
            {
                // double.Parse uses the current thread culture, so whether "1.5" or "1,5" is
                // accepted depends on that culture.
                double x = double.Parse(TextBox1.Text);
                double y = double.Parse(TextBox2.Text);

                // The default ToString is also culture-dependent, and the result replaces whatever
                // TextBox3 held.
                TextBox3.Text = proxy.Add(x, y).ToString();
            }
        }

        protected void Button2_Click(object sender, EventArgs e)
        {
            using (CalculatorClient proxy = new CalculatorClient())
            {
                double x = double.Parse(TextBox1.Text);
                double y = double.Parse(TextBox2.Text);
                TextBox3.Text = proxy.Subtract(x, y).ToString();
            }
        }

        protected void Button3_Click(object sender, EventArgs e)
        {
            using (CalculatorClient proxy = new CalculatorClient())
            {
                double x = double.Parse(TextBox1.Text);
                double y = double.Parse(TextBox2.Text);
                TextBox3.Text = proxy.Multiply(x, y).ToString();
            }
        }

        protected void Button4_Click(object sender, EventArgs e)
        {
            using (CalculatorClient proxy = new CalculatorClient())
            {
                double x = double.Parse(TextBox1.Text);
                double y = double.Parse(TextBox2.Text);
                TextBox3.Text = proxy.Divide(x, y).ToString();
            }
        }

        protected void Button5_Click(object sender, EventArgs e)
        {
            using (CalculatorClient proxy = new CalculatorClient())
            {
                double x = double.Parse(TextBox1.Text);
                double y = double.Parse(TextBox2.Text);
                // Only this handler adds a suffix: a returned 12.5 shows as "12.5%".
                TextBox3.Text = proxy.Percent(x, y).ToString() + "%";
            }
        }
    }
}
