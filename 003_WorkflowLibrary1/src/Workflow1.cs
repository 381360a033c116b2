/*
 * Builds a Windows Workflow state machine for an order that starts in WaitOrderState and advances
 * on the OrderCreated, OrderShipped, OrderUpdated and OrderProcessed events of
 * MyWindowsService.IOrderServices. Each state holds one event-driven branch that waits for its
 * event and then sets the next state. No completed state is set, and stateActivity3 returns to
 * itself on OrderProcessed.
 */
namespace WorkflowLibrary1
{
    using System.ComponentModel.Design;
    using System.Workflow.ComponentModel.Compiler;
    using System.Workflow.ComponentModel.Serialization;
    using System.Workflow.ComponentModel;
    using System.Workflow.ComponentModel.Design;
    using System.Workflow.Runtime;
    using System.Workflow.Activities;
    using System.Workflow.Activities.Rules;
    
    
    public sealed class Workflow1 : StateMachineWorkflowActivity
    {
        /// <summary>
        /// All activities are added while CanModifyActivities is true, and it is set back to false
        /// at the end to lock the tree.
        /// </summary>
        [System.Diagnostics.DebuggerNonUserCode()]
        private void InitializeComponent()
        {
            this.CanModifyActivities = true;
            this.setStateActivity4 = new System.Workflow.Activities.SetStateActivity();
            this.handleExternalEventActivity4 = new System.Workflow.Activities.HandleExternalEventActivity();
            this.setStateActivity3 = new System.Workflow.Activities.SetStateActivity();
            this.handleExternalEventActivity3 = new System.Workflow.Activities.HandleExternalEventActivity();
            this.setStateActivity2 = new System.Workflow.Activities.SetStateActivity();
            this.handleExternalEventActivity2 = new System.Workflow.Activities.HandleExternalEventActivity();
            this.setStateActivity1 = new System.Workflow.Activities.SetStateActivity();
            this.handleExternalEventActivity1 = new System.Workflow.Activities.HandleExternalEventActivity();
            this.OnOrderProcessed = new System.Workflow.Activities.EventDrivenActivity();
            this.OnOrderUpdated = new System.Workflow.Activities.EventDrivenActivity();
            this.OnOrderShipped = new System.Workflow.Activities.EventDrivenActivity();
            this.OnOrderCreated = new System.Workflow.Activities.EventDrivenActivity();
            this.stateActivity3 = new System.Workflow.Activities.StateActivity();
            this.stateActivity2 = new System.Workflow.Activities.StateActivity();
            this.stateActivity1 = new System.Workflow.Activities.StateActivity();
            this.WaitOrderState = new System.Workflow.Activities.StateActivity();
            // 
            // setStateActivity4
            // 
            this.setStateActivity4.Name = "setStateActivity4";
            this.setStateActivity4.TargetStateName = "stateActivity3";
            // 
            // handleExternalEventActivity4
            // 
            this.handleExternalEventActivity4.EventName = "OrderProcessed";
            this.handleExternalEventActivity4.InterfaceType = typeof(MyWindowsService.IOrderServices);
            this.handleExternalEventActivity4.Name = "handleExternalEventActivity4";
            // 
            // setStateActivity3
            // 
            this.setStateActivity3.Name = "setStateActivity3";
            this.setStateActivity3.TargetStateName = "stateActivity3";
            // 
            // handleExternalEventActivity3
            // 
            this.handleExternalEventActivity3.EventName = "OrderUpdated";
            this.handleExternalEventActivity3.InterfaceType = typeof(MyWindowsService.IOrderServices);
            this.handleExternalEventActivity3.Name = "handleExternalEventActivity3";
            // 
            // setStateActivity2
            // 
            this.setStateActivity2.Name = "setStateActivity2";
            this.setStateActivity2.TargetStateName = "stateActivity2";
            // 
            // handleExternalEventActivity2
            // 
            this.handleExternalEventActivity2.EventName = "OrderShipped";
            this.handleExternalEventActivity2.InterfaceType = typeof(MyWindowsService.IOrderServices);
            this.handleExternalEventActivity2.Name = "handleExternalEventActivity2";
            // 
            // setStateActivity1
            // 
            this.setStateActivity1.Name = "setStateActivity1";
            this.setStateActivity1.TargetStateName = "stateActivity1";
            // 
            // handleExternalEventActivity1
            // 
            this.handleExternalEventActivity1.EventName = "OrderCreated";
            this.handleExternalEventActivity1.InterfaceType = typeof(MyWindowsService.IOrderServices);
            this.handleExternalEventActivity1.Name = "handleExternalEventActivity1";
            // 
            // OnOrderProcessed
            // 
            this.OnOrderProcessed.Activities.Add(this.handleExternalEventActivity4);
            this.OnOrderProcessed.Activities.Add(this.setStateActivity4);
            this.OnOrderProcessed.Name = "OnOrderProcessed";
            // 
            // OnOrderUpdated
            // 
            this.OnOrderUpdated.Activities.Add(this.handleExternalEventActivity3);
            this.OnOrderUpdated.Activities.Add(this.setStateActivity3);
            this.OnOrderUpdated.Name = "OnOrderUpdated";
            // 
            // OnOrderShipped
            // 
            this.OnOrderShipped.Activities.Add(this.handleExternalEventActivity2);
            this.OnOrderShipped.Activities.Add(this.setStateActivity2);
            this.OnOrderShipped.Name = "OnOrderShipped";
            // 
            // OnOrderCreated
            // 
            this.OnOrderCreated.Activities.Add(this.handleExternalEventActivity1);
            this.OnOrderCreated.Activities.Add(this.setStateActivity1);
            this.OnOrderCreated.Name = "OnOrderCreated";
            // 
            // stateActivity3
            // 
            this.stateActivity3.Activities.Add(this.OnOrderProcessed);
            this.stateActivity3.Name = "stateActivity3";
            // 
            // stateActivity2
            // 
            this.stateActivity2.Activities.Add(this.OnOrderUpdated);
            this.stateActivity2.Name = "stateActivity2";
            // 
            // stateActivity1
            // 
            this.stateActivity1.Activities.Add(this.OnOrderShipped);
            this.stateActivity1.Name = "stateActivity1";
            // 
            // WaitOrderState
            // 
            this.WaitOrderState.Activities.Add(this.OnOrderCreated);
            this.WaitOrderState.Name = "WaitOrderState";
            // 
            // Workflow1
            // 
            this.Activities.Add(this.WaitOrderState);
            this.Activities.Add(this.stateActivity1);
            this.Activities.Add(this.stateActivity2);
            this.Activities.Add(this.stateActivity3);
            this.CompletedStateName = null;
            this.DynamicUpdateCondition = null;
            this.InitialStateName = "WaitOrderState";
            this.Name = "Workflow1";
            this.CanModifyActivities = false;
        }
        
        private StateActivity stateActivity2;
        
        private StateActivity stateActivity1;
        
        private StateActivity stateActivity3;
        
        private EventDrivenActivity OnOrderCreated;
        
        private HandleExternalEventActivity handleExternalEventActivity1;
        
        private SetStateActivity setStateActivity1;
        
        private SetStateActivity setStateActivity3;
        
        private HandleExternalEventActivity handleExternalEventActivity3;
        
        private SetStateActivity setStateActivity2;
        
        private HandleExternalEventActivity handleExternalEventActivity2;
        
        private EventDrivenActivity OnOrderUpdated;
        
        private EventDrivenActivity OnOrderShipped;
        
        private SetStateActivity setStateActivity4;
        
        private HandleExternalEventActivity handleExternalEventActivity4;
        
        private EventDrivenActivity OnOrderProcessed;
        
        private StateActivity WaitOrderState;

        /// <summary>
        /// Starts as a new object, so ordersender is not null unless a caller assigns null.
        /// </summary>
        private object ordersendervalue = new object();
        public object ordersender
        {
            get { return ordersendervalue; }
            set { ordersendervalue = value; }
        }

        public Workflow1()
        {
            // Runs in the constructor so the whole state tree exists before the runtime starts the
            // workflow.
            InitializeComponent();
        }
    }
}
