using System;
using System.Collections.Generic;
using System.Workflow.Activities;
using System.Workflow.Runtime;
using MyWindowsService;
using WorkflowLibrary1;

namespace WorkflowExample
{
    /// <summary>
    /// The host's order service: it raises the IOrderServices events for a workflow instance.
    /// </summary>
    public class OrderServices : IOrderServices
    {
        public event EventHandler<ExternalDataEventArgs> OrderCreated;

        public event EventHandler<ExternalDataEventArgs> OrderShipped;

        public event EventHandler<ExternalDataEventArgs> OrderUpdated;

        public event EventHandler<ExternalDataEventArgs> OrderProcessed;

        public void CreateOrder(Guid instanceId)
        {
            OrderCreated(null, new ExternalDataEventArgs(instanceId));
        }

        public void ShipOrder(Guid instanceId)
        {
            OrderShipped(null, new ExternalDataEventArgs(instanceId));
        }

        public void UpdateOrder(Guid instanceId)
        {
            OrderUpdated(null, new ExternalDataEventArgs(instanceId));
        }

        public void ProcessOrder(Guid instanceId)
        {
            OrderProcessed(null, new ExternalDataEventArgs(instanceId));
        }
    }

    /// <summary>
    /// Hosts Workflow1 as the order's Windows service would: it starts an order and raises its
    /// four events, printing the state at the start and after each.
    /// </summary>
    public static class Program
    {
        /// <summary>Starts the runtime with the order service and a Workflow1 for the sender.</summary>
        public static WorkflowInstance StartOrder(WorkflowRuntime runtime, OrderServices orders, object ordersender)
        {
            var exchange = new ExternalDataExchangeService();
            runtime.AddService(exchange);
            exchange.AddService(orders);
            runtime.StartRuntime();
            var parameters = new Dictionary<string, object> { { "ordersender", ordersender } };
            WorkflowInstance instance = runtime.CreateWorkflow(typeof(Workflow1), parameters);
            instance.Start();
            return instance;
        }

        public static void Main()
        {
            var runtime = new WorkflowRuntime();
            var orders = new OrderServices();
            WorkflowInstance instance = StartOrder(runtime, orders, "example");
            var order = new StateMachineWorkflowInstance(runtime, instance.InstanceId);
            Console.WriteLine(order.CurrentStateName);
            foreach (Action<Guid> raise in new Action<Guid>[] { orders.CreateOrder, orders.ShipOrder, orders.UpdateOrder, orders.ProcessOrder })
            {
                raise(instance.InstanceId);
                Console.WriteLine(order.CurrentStateName);
            }
        }
    }
}
