// Stand-in for the remote calculator service that the WcfCalutes page calls: a console program
// that self-hosts the ICalculator contract with a WCF ServiceHost at the address in App.config
// (the one that 001_CalServices/src/Web.config names) and computes for real.
using System;
using System.ServiceModel;
using CalServices;

namespace CalculatorService
{
    public class CalculatorService : ICalculator
    {
        public double Add(double x, double y) { return x + y; }

        public double Subtract(double x, double y) { return x - y; }

        public double Multiply(double x, double y) { return x * y; }

        public double Divide(double x, double y) { return x / y; }

        public double Percent(double x, double y) { return x / y * 100; }
    }

    public static class Program
    {
        public static void Main()
        {
            using (var host = new ServiceHost(typeof(CalculatorService)))
            {
                host.Open();
                Console.WriteLine("CalculatorService listening at " + host.Description.Endpoints[0].Address);
                // Serves until the process is stopped.
                System.Threading.Thread.Sleep(System.Threading.Timeout.Infinite);
            }
        }
    }
}
