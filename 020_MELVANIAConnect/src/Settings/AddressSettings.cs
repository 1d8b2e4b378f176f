/*
 * Keeps a connection address as one absolute Uri and exposes it both as the full address string
 * and as separate host and port. Only Address is serialized. Host and Port read from the Uri and
 * rebuild it, and every change goes through the Uri setter, which also raises the change notice
 * for Address. Parts that do not form a valid absolute address leave the Uri null.
 */
using System;
using System.Xml.Serialization;

namespace MELVANIA.Connect.Settings
{
    public class AddressSettings : SettingsBase, IAddressSettings
    {
        public AddressSettings()
        { }

        public AddressSettings(string address)
        {
            Address = address;
        }

        public string Address
        {
            get => Uri?.ToString();
            // An address that is null or cannot be parsed sets the Uri to null, so Address then
            // reads back as null.
            set => SetUri( CreateUri(value) );
        }

        Uri _uri;
        [XmlIgnore]
        internal protected Uri Uri
        {
            get => _uri;
            set {
                // Address is announced only when SetProperty reports that the value changed.
                if (SetProperty( ref _uri, value ))
                    RaisePropertiesChanged( nameof( Address ) );
            }
        }

        [XmlIgnore]
        public string Host
        {
            get => Uri?.Host;
            set {
                if (Uri is null)
                {
                    // With no Uri yet, the default service port is used.
                    SetUri( CreateUri( value, ConnectionData.DefaultServicePort ) );
                    RaisePropertiesChanged( nameof( Host ) );
                    return;
                }
                // Host is compared with case ignored, so a change in case alone leaves the Uri as
                // it is.
                if (!string.Equals( Uri.Host, value, StringComparison.OrdinalIgnoreCase ))
                {
                    try
                    {
                        SetUri(CreateUri( value, Uri.Port ));
                        RaisePropertiesChanged( nameof( Host ) );
                    }
                    catch (InvalidOperationException)
                    {
                        // When InvalidOperationException is raised, the host is tried again with
                        // the default service port.
                        SetUri( CreateUri( value, ConnectionData.DefaultServicePort ) );
                        RaisePropertiesChanged( nameof( Host ) );
                    }
                }
            }
        }

        [XmlIgnore]
        public int Port
        {
            // With no Uri, Port reads as the default service port, not 0.
            get => Uri?.Port ?? ConnectionData.DefaultServicePort;
            set {
                if (Uri is null)
                {
                    // The host passed here is null. If ConnectionData.CreateAddress then gives an
                    // address that is not absolute, the Uri stays null.
                    SetUri( CreateUri( null, value ) );
                    RaisePropertiesChanged( nameof( Port ) );
                    return;
                }
                if (Uri.Port != value)
                {
                    SetUri( CreateUri(Uri.Host, value ) );
                    RaisePropertiesChanged( nameof( Port ) );
                }
            }
        }

        void SetUri( Uri value )
        {
            Uri = value;
        }

        internal static Uri CreateUri(string address)
        {
            Uri uri = null;
            // The result of TryCreate is not checked. On failure, uri stays null.
            Uri.TryCreate( address, UriKind.Absolute, out uri );
            return uri;
        }

        public static Uri CreateUri( string host, int port )
        {
            return CreateUri( ConnectionData.CreateAddress( host, port ) );
        }
    }
}
