// Stand-in for System.Workflow.ComponentModel: see ../README.md
using System.Collections;
using System.Collections.Generic;

namespace System.Workflow.ComponentModel
{
    public class Activity
    {
        public string Name { get; set; }
    }

    public class CompositeActivity : Activity
    {
        private readonly ActivityCollection activities = new ActivityCollection();

        public ActivityCollection Activities
        {
            get { return activities; }
        }

        protected bool CanModifyActivities { get; set; }
    }

    public sealed class ActivityCollection : IEnumerable<Activity>
    {
        private readonly List<Activity> items = new List<Activity>();

        /// <summary>
        /// Ignores CanModifyActivities, unlike the real collection, which throws when its owner
        /// disallows changes.
        /// </summary>
        public void Add(Activity item)
        {
            items.Add(item);
        }

        public IEnumerator<Activity> GetEnumerator()
        {
            return items.GetEnumerator();
        }

        IEnumerator IEnumerable.GetEnumerator()
        {
            return items.GetEnumerator();
        }
    }

    public abstract class ActivityCondition
    {
    }
}
