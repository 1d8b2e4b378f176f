// Stand-in for Crownwood.DotNetMagic: Common.VisualStyle, Common.ColorDetails
// (the real library is not served). Only the members the suite calls.
namespace Crownwood.DotNetMagic.Common
{
    /// <summary>Look of the controls; Int01Clt.VisualStyle carries the same names and values.</summary>
    public enum VisualStyle
    {
        Plain = 0,
        Office2003 = 1,
        VS2005 = 2,
        Office2007Blue = 3,
        Office2007Silver = 4,
        Office2007Black = 5
    }

    /// <summary>The colour scheme shared by the client's controls: the chosen visual style.</summary>
    public class ColorDetails
    {
        public ColorDetails()
        {
            Style = VisualStyle.Office2007Blue;
        }

        public VisualStyle Style { get; set; }
    }
}
