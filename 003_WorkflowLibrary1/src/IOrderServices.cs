namespace MyWindowsService
{
    using System;
    using System.Workflow.Activities;

    /// <summary>
    /// The order service of the host. Each event, raised with the workflow's instance id, drives
    /// Workflow1 from its current state.
    /// </summary>
    [ExternalDataExchange]
    public interface IOrderServices
    {
        event EventHandler<ExternalDataEventArgs> OrderCreated;

        event EventHandler<ExternalDataEventArgs> OrderShipped;

        event EventHandler<ExternalDataEventArgs> OrderUpdated;

        event EventHandler<ExternalDataEventArgs> OrderProcessed;
    }
}
