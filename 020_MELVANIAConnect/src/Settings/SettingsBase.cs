/*
 * Base class for settings with an id, a list of referenced ids and a description. All three are
 * bindable properties that store their value through BindableBase.SetProperty, which raises a
 * change notification under the given property name when the value changes.
 */
using DevExpress.Mvvm;
using System.Collections.Generic;

namespace MELVANIA.Connect.Settings
{
    public abstract class SettingsBase : BindableBase, ISettingsId, ISettingsReferences, ISettingsDescription
    {
        private string _id;
        private IList<string> _references;
        private string _description;

        public string Id
        {
            get => _id;
            set => SetProperty(ref _id, value, nameof(Id));
        }

        public IList<string> References
        {
            get => _references;
            // Only replacing the list raises a notification. Adding ids to the existing list does
            // not.
            set => SetProperty(ref _references, value, nameof(References));
        }

        public string Description
        {
            get => _description;
            set => SetProperty(ref _description, value, nameof(Description));
        }
    }
}
