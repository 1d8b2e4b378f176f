// Stand-in for Crownwood.DotNetMagic: Docking.State, Docking.DockingManager
// (the real library is not served). Only the members the suite calls.
namespace Crownwood.DotNetMagic.Docking
{
    /// <summary>Where a tool window is docked (stored in the client's layout settings).</summary>
    public enum State
    {
        Floating = 0,
        DockTop = 1,
        DockBottom = 2,
        DockLeft = 3,
        DockRight = 4
    }

    /// <summary>Manages the docked tool windows of a form; the suite only passes it on.</summary>
    public class DockingManager
    {
    }
}
