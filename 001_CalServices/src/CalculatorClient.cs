// The client proxy of the calculator service, as a service reference writes it: the service
// contract ICalculator and CalculatorClient, whose endpoint "ICalculator" is set in Web.config.
namespace CalServices
{
    /// <summary>
    /// ConfigurationName is the contract name a client endpoint in configuration must give, and the
    /// parameterless constructor below finds its endpoint by this name.
    /// </summary>
    [System.ServiceModel.ServiceContractAttribute(ConfigurationName = "ICalculator")]
    public interface ICalculator
    {
        [System.ServiceModel.OperationContractAttribute]
        double Add(double x, double y);

        [System.ServiceModel.OperationContractAttribute]
        double Subtract(double x, double y);

        [System.ServiceModel.OperationContractAttribute]
        double Multiply(double x, double y);

        [System.ServiceModel.OperationContractAttribute]
        double Divide(double x, double y);

        [System.ServiceModel.OperationContractAttribute]
        double Percent(double x, double y);
    }

    public partial class CalculatorClient : System.ServiceModel.ClientBase<ICalculator>, ICalculator
    {
        /// <summary>
        /// The parameterless ClientBase constructor takes the single client endpoint in
        /// configuration whose contract is ICalculator, and throws InvalidOperationException when
        /// there is none or more than one.
        /// </summary>
        public CalculatorClient()
        {
        }

        public double Add(double x, double y)
        {
            // Each method forwards to base.Channel, the proxy ClientBase opens on first use. Every
            // call is therefore a blocking round trip to the service, and faults or transport
            // failures come back as exceptions.
            return base.Channel.Add(x, y);
        }

        public double Subtract(double x, double y)
        {
            return base.Channel.Subtract(x, y);
        }

        public double Multiply(double x, double y)
        {
            return base.Channel.Multiply(x, y);
        }

        public double Divide(double x, double y)
        {
            return base.Channel.Divide(x, y);
        }

        public double Percent(double x, double y)
        {
            return base.Channel.Percent(x, y);
        }
    }
}
