// Stand-in for System.Workflow.Runtime: see ../README.md
using System.Collections.Generic;
using System.Runtime.CompilerServices;
using System.Workflow.ComponentModel;
using System.Workflow.Runtime.Hosting;

[assembly: InternalsVisibleTo("System.Workflow.Activities")]

namespace System.Workflow.Runtime
{
    public class WorkflowRuntime
    {
        private readonly Dictionary<Guid, WorkflowInstance> instances = new Dictionary<Guid, WorkflowInstance>();

        public void AddService(object service)
        {
            var runtimeService = service as WorkflowRuntimeService;
            if (runtimeService != null)
                runtimeService.Runtime = this;
        }

        /// <summary>
        /// Empty in this stub, while the real StartRuntime starts the runtime and the services
        /// added to it.
        /// </summary>
        public void StartRuntime()
        {
        }

        /// <summary>Creates the workflow; each named argument sets the public property of that name.</summary>
        public WorkflowInstance CreateWorkflow(Type workflowType, Dictionary<string, object> namedArgumentValues)
        {
            var workflow = (Activity)Activator.CreateInstance(workflowType);
            foreach (KeyValuePair<string, object> argument in namedArgumentValues)
            {
                var property = workflowType.GetProperty(argument.Key);
                if (property == null)
                    throw new ArgumentException("The workflow " + workflowType.Name + " has no public property " + argument.Key + ".", "namedArgumentValues");
                property.SetValue(workflow, argument.Value, null);
            }
            var instance = new WorkflowInstance(Guid.NewGuid(), workflow);
            instances.Add(instance.InstanceId, instance);
            return instance;
        }

        public WorkflowInstance GetWorkflow(Guid instanceId)
        {
            WorkflowInstance instance;
            if (!instances.TryGetValue(instanceId, out instance))
                throw new InvalidOperationException("No workflow instance " + instanceId + " was created by this runtime.");
            return instance;
        }
    }

    public sealed class WorkflowInstance
    {
        internal WorkflowInstance(Guid instanceId, Activity workflow)
        {
            InstanceId = instanceId;
            Workflow = workflow;
        }

        public Guid InstanceId { get; private set; }

        internal Activity Workflow { get; private set; }

        internal bool Started { get; private set; }

        /// <summary>
        /// Only sets a flag here, while the real Start schedules the workflow to run its first
        /// activities.
        /// </summary>
        public void Start()
        {
            Started = true;
        }
    }
}

namespace System.Workflow.Runtime.Hosting
{
    public abstract class WorkflowRuntimeService
    {
        protected internal WorkflowRuntime Runtime { get; internal set; }
    }
}
