// Stand-in for Crownwood.DotNetMagic: Controls.DisplayTabModes, Controls.TabPage
// (the real library is not served). Only the members the suite calls.
using System.Windows.Forms;

namespace Crownwood.DotNetMagic.Controls
{
    /// <summary>Which tab headers a tab group shows.</summary>
    public enum DisplayTabModes
    {
        ShowAll = 0
    }

    /// <summary>
    /// One page of a tab control: a panel with a title, an image index, a selected flag and one
    /// child control that fills it.
    /// </summary>
    public class TabPage : Panel
    {
        private Control _control;

        public TabPage(string title)
        {
            Text = title;
            ImageIndex = -1;
        }

        public int ImageIndex { get; set; }

        public bool Selected { get; set; }

        /// <summary>The control shown on the page; setting it replaces the former one.</summary>
        public Control Control
        {
            get { return _control; }
            set
            {
                if (_control == value) return;
                if (_control != null) Controls.Remove(_control);
                _control = value;
                if (_control != null)
                {
                    _control.Dock = DockStyle.Fill;
                    Controls.Add(_control);
                }
            }
        }
    }
}
