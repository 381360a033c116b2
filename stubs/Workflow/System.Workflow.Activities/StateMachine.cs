// Stand-in for System.Workflow.Activities: see ../README.md
using System.Linq;
using System.Workflow.ComponentModel;
using System.Workflow.Runtime;
using System.Workflow.Runtime.Hosting;

namespace System.Workflow.Activities
{
    public class StateActivity : CompositeActivity
    {
    }

    public class StateMachineWorkflowActivity : StateActivity
    {
        private string currentStateName;

        public string InitialStateName { get; set; }

        public string CompletedStateName { get; set; }

        public ActivityCondition DynamicUpdateCondition { get; set; }

        internal string CurrentStateName
        {
            get { return currentStateName ?? InitialStateName; }
        }

        /// <summary>
        /// Runs the current state's EventDrivenActivity that waits for the event, whose
        /// SetStateActivity moves the workflow on; without one, the event is refused.
        /// </summary>
        internal void Deliver(Type interfaceType, string eventName, Guid instanceId)
        {
            // In this stub, delivery and the state change happen inside the raise of the event.
            // The real runtime only queues the event and runs the workflow later on its scheduler.
            var state = Activities.OfType<StateActivity>().Single(s => s.Name == CurrentStateName);
            var handler = state.Activities.OfType<EventDrivenActivity>().FirstOrDefault(e =>
            {
                var wait = e.Activities.FirstOrDefault() as HandleExternalEventActivity;
                return wait != null && wait.InterfaceType == interfaceType && wait.EventName == eventName;
            });
            if (handler == null)
                throw new EventDeliveryFailedException("Event \"" + eventName + "\" on interface type \"" + interfaceType + "\" for instance id \"" + instanceId + "\" cannot be delivered: the state " + CurrentStateName + " does not wait for it.");
            // Every SetStateActivity in the handler is applied, and the last one wins. Nothing
            // else in the handler runs, unlike the real state machine, which executes the
            // handler's activities in sequence.
            foreach (var setState in handler.Activities.OfType<SetStateActivity>())
                currentStateName = setState.TargetStateName;
        }
    }

    public sealed class EventDrivenActivity : CompositeActivity
    {
    }

    public class HandleExternalEventActivity : Activity
    {
        public string EventName { get; set; }

        public Type InterfaceType { get; set; }
    }

    public sealed class SetStateActivity : Activity
    {
        public string TargetStateName { get; set; }
    }

    public sealed class StateMachineWorkflowInstance
    {
        private readonly StateMachineWorkflowActivity workflow;

        public StateMachineWorkflowInstance(WorkflowRuntime runtime, Guid instanceId)
        {
            workflow = (StateMachineWorkflowActivity)runtime.GetWorkflow(instanceId).Workflow;
        }

        public string CurrentStateName
        {
            get { return workflow.CurrentStateName; }
        }
    }

    [AttributeUsage(AttributeTargets.Interface)]
    public sealed class ExternalDataExchangeAttribute : Attribute
    {
    }

    [Serializable]
    public class ExternalDataEventArgs : EventArgs
    {
        public ExternalDataEventArgs(Guid instanceId)
        {
            InstanceId = instanceId;
        }

        public Guid InstanceId { get; private set; }
    }

    [Serializable]
    public sealed class EventDeliveryFailedException : SystemException
    {
        public EventDeliveryFailedException(string message) : base(message)
        {
        }
    }

    /// <summary>
    /// Delivers the events of the [ExternalDataExchange] interfaces of the services added to it
    /// to the workflow instances of its runtime.
    /// </summary>
    public class ExternalDataExchangeService : WorkflowRuntimeService
    {
        public void AddService(object service)
        {
            foreach (Type interfaceType in service.GetType().GetInterfaces().Where(i => i.IsDefined(typeof(ExternalDataExchangeAttribute), false)))
                foreach (var e in interfaceType.GetEvents())
                    e.AddEventHandler(service, Delegate.CreateDelegate(e.EventHandlerType, new Delivery(this, interfaceType, e.Name), "Raised"));
        }

        private sealed class Delivery
        {
            private readonly ExternalDataExchangeService exchange;
            private readonly Type interfaceType;
            private readonly string eventName;

            public Delivery(ExternalDataExchangeService exchange, Type interfaceType, string eventName)
            {
                this.exchange = exchange;
                this.interfaceType = interfaceType;
                this.eventName = eventName;
            }

            public void Raised(object sender, ExternalDataEventArgs e)
            {
                WorkflowInstance instance = exchange.Runtime.GetWorkflow(e.InstanceId);
                if (!instance.Started)
                    throw new EventDeliveryFailedException("Event \"" + eventName + "\" cannot be delivered: the instance " + e.InstanceId + " is not started.");
                ((StateMachineWorkflowActivity)instance.Workflow).Deliver(interfaceType, eventName, e.InstanceId);
            }
        }
    }
}
