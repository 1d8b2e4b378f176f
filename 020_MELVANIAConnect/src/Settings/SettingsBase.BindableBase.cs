using System.Runtime.CompilerServices;

namespace MELVANIA.Connect.Settings
{
    // Bridge: AddressSettings and CredentialSettings call DevExpress BindableBase's
    // SetProperty(ref storage, value) (property name from the caller) and RaisePropertiesChanged(names),
    // which the stand-in stubs/DevExpress.Mvvm does not carry yet. Drop this file once it does.
    public abstract partial class SettingsBase
    {
        protected bool SetProperty<T>(ref T storage, T value, [CallerMemberName] string propertyName = null)
        {
            return SetProperty(ref storage, value, propertyName, null);
        }

        protected void RaisePropertiesChanged(params string[] propertyNames)
        {
            foreach (string propertyName in propertyNames)
                RaisePropertyChanged(propertyName);
        }
    }
}
