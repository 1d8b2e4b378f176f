using System;
using System.Security;
using MELVANIA.Connect;
using MELVANIA.Connect.Settings;
using Xunit;

namespace MELVANIA.Connect.Tests
{
    public class ConnectionDataTests
    {
        internal static SecureString Secure(string text)
        {
            var secureString = new SecureString();
            foreach (char c in text) secureString.AppendChar(c);
            return secureString;
        }

        [Fact]
        public void HostAndPortMakeTheDefaultServiceAddress()
        {
            var data = new ConnectionData("srv", 9000, new Identity("u", Secure("p"), "FIRM"));

            Assert.Equal("net.tcp://srv:9000/PatWinService/PatWinServiceWCF", data.ServiceAddress);
            data.Validate();
        }

        [Fact]
        public void ValidateNamesTheFirstMissingPart()
        {
            Assert.Equal("Identity must be filled.",
                Assert.Throws<InvalidOperationException>(() => new ConnectionData("srv").Validate()).Message);
            Assert.Equal("Host must be filled.",
                Assert.Throws<InvalidOperationException>(() => new ConnectionData(" ", 1, new Identity("u", Secure("p"), "F")).Validate()).Message);
            Assert.Equal("Port must be greater than 0",
                Assert.Throws<InvalidOperationException>(() => new ConnectionData("srv", -1, new Identity("u", Secure("p"), "F")).Validate()).Message);
        }

        [Fact]
        public void IdentityErrorsCarryTheResourceTexts()
        {
            var noPassword = Assert.Throws<PasswordNullException>(() => new ConnectionData("srv", 1, new Identity("u", null, "F")).Validate());
            Assert.Equal("Source and user must not be empty. Password is not set.", noPassword.Message);
            Assert.Equal("Password", noPassword.InvalidPropertyName);

            Assert.Throws<UserNullException>(() => new ConnectionData("srv", 1, new Identity("", Secure("p"), "F")).Validate());
            Assert.Throws<SourceNullException>(() => new ConnectionData("srv", 1, new Identity("u", Secure("p"), null)).Validate());
        }

        [Fact]
        public void ToConnectionSettingsCarriesAddressLoginRelationAndDescriptions()
        {
            var data = new ConnectionData("srv", 8085, new Identity("user", Secure("secret"), "FIRM", "de-DE"))
            {
                ConnectionSettingsRelation = new ConnectionSettingsRelation("a1", "c1"),
                Descriptions = new ConnectionDataDescriptions { AddressDescription = "Office", CredentialDescription = "Me" }
            };

            IConnectionSettings settings = data.ToConnectionSettings();

            Assert.Equal(new Uri(data.ServiceAddress), new Uri(settings.AddressSettings.Address));
            Assert.Equal("a1", settings.AddressSettings.Id);
            Assert.Equal("Office", settings.AddressSettings.Description);
            Assert.Equal("c1", settings.CredentialSettings.Id);
            Assert.Equal("Me", settings.CredentialSettings.Description);
            Assert.Equal("user", settings.CredentialSettings.Name);
            Assert.Equal("FIRM", settings.CredentialSettings.Source);
            Assert.Equal("de-DE", settings.CredentialSettings.CultureName);
            Assert.Equal("secret", MELVANIA.Security.SecureString.ConvertToString(settings.CredentialSettings.Password));
            Assert.NotSame(data.Identity.Password, settings.CredentialSettings.Password);

            Assert.Null(data.ToConnectionSettings(includePassword: false).CredentialSettings.Password);
        }

        [Fact]
        public void SettingsTurnBackIntoConnectionData()
        {
            IConnectionData original = new ConnectionData("srv", 8086, new Identity("user", Secure("secret"), "FIRM", "en-US"))
            {
                ConnectionSettingsRelation = new ConnectionSettingsRelation("a1", "c1")
            };

            IConnectionData data = original.ToConnectionSettings().ToConnectionData();

            Assert.Equal("srv", data.Host);
            Assert.Equal(8086, data.Port);
            Assert.True(new IConnectionDataEqualityComparer().Equals(original, data));
            Assert.Equal("c1", data.GetConnectionSettingRelation().CredentialSettingsId);
        }

        [Fact]
        public void EqualityIgnoresCaseAndOptionallyThePassword()
        {
            var a = new ConnectionData("srv", 1, new Identity("User", Secure("p1"), "FIRM"));
            var b = new ConnectionData("SRV", 1, new Identity("user", Secure("p1"), "firm"));
            var c = new ConnectionData("srv", 1, new Identity("user", Secure("p2"), "firm"));

            Assert.True(new IConnectionDataEqualityComparer().Equals(a, b));
            Assert.False(new IConnectionDataEqualityComparer().Equals(a, c));
            Assert.True(new IConnectionDataEqualityComparer(ignorePassword: true).Equals(a, c));
        }

        [Fact]
        public void SettingsWithAPasswordCanCreateConnectionData()
        {
            IConnectionSettings settings = new ConnectionData("srv", 8085, new Identity("user", Secure("secret"), "FIRM")).ToConnectionSettings();

            Assert.True(settings.CanCreateConnectionData());
        }
    }
}
