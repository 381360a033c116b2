/*
 * Tests Workflow1's state machine through the example's StartOrder, raising OrderServices events
 * directly and reading the state name after each one. xUnit builds a new instance of the test
 * class for each test, so every test gets its own runtime and a freshly started order in
 * WaitOrderState.
 */
using System;
using System.Workflow.Activities;
using System.Workflow.Runtime;
using WorkflowExample;
using Xunit;

namespace WorkflowLibrary1.Tests
{
    /// <summary>Workflow1 hosted as the example hosts it, driven by the order's events.</summary>
    public class Workflow1Tests
    {
        private readonly WorkflowRuntime runtime = new WorkflowRuntime();
        private readonly OrderServices orders = new OrderServices();
        private readonly Guid id;
        private readonly StateMachineWorkflowInstance order;

        public Workflow1Tests()
        {
            id = Program.StartOrder(runtime, orders, "sender").InstanceId;
            order = new StateMachineWorkflowInstance(runtime, id);
        }

        [Fact]
        public void EachEventMovesTheOrderOnAndItNeverCompletes()
        {
            Assert.Equal("WaitOrderState", order.CurrentStateName);
            orders.CreateOrder(id);
            Assert.Equal("stateActivity1", order.CurrentStateName);
            orders.ShipOrder(id);
            Assert.Equal("stateActivity2", order.CurrentStateName);
            orders.UpdateOrder(id);
            Assert.Equal("stateActivity3", order.CurrentStateName);
            // ProcessOrder is accepted in stateActivity3 but leaves the order there, so it never
            // reaches a completed state.
            orders.ProcessOrder(id);
            Assert.Equal("stateActivity3", order.CurrentStateName);
            orders.ProcessOrder(id);
            Assert.Equal("stateActivity3", order.CurrentStateName);
        }

        [Fact]
        public void AnEventTheStateDoesNotWaitForIsRefused()
        {
            // A refused event throws from the raise itself, because delivery runs inside the event
            // call, and the state stays as it was.
            Assert.Throws<EventDeliveryFailedException>(() => orders.ShipOrder(id));
            Assert.Equal("WaitOrderState", order.CurrentStateName);
            orders.CreateOrder(id);
            Assert.Throws<EventDeliveryFailedException>(() => orders.CreateOrder(id));
            Assert.Equal("stateActivity1", order.CurrentStateName);
        }
    }
}
