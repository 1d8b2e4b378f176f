// Stand-in for System.Activities (Windows Workflow Foundation), which Mono does not have: the
// Activity type that CytaRia's IDataProvider, DataProviderBase, data contexts and
// GroupSalutationBuilder name and hand on. The workflow runtime is not rebuilt: nothing here runs
// an activity.
namespace System.Activities
{
    /// <summary>A workflow activity; CytaRia only passes it through to its data provider.</summary>
    public abstract class Activity
    {
        protected Activity()
        {
        }
    }
}
