using System.Collections.Generic;
using System.IO;
using System.Linq;
using System.Xml;
using MELVANIA.Connect.Settings;
using MELVANIA.IO.SettingsProvider;
using Xunit;

namespace MELVANIA.Connect.Tests
{
    public class ConnectionSettingsStorageTests
    {
        // In-memory address and credential storages (the XML ones are 011's).
        private class MemoryStorage<T> : SettingsProviderBase<T> where T : class
        {
            public T Stored;
            public int Saves;
            protected override T LoadFromStorage() => Stored;
            protected override void SaveToStorage(T settings) { Stored = settings; Saves++; }
        }

        private sealed class AddressStorage : MemoryStorage<IAddressSettingsCollection>, IAddressSettingsCollectionStorage, IAddressSettingsCollectionStorageFactory
        {
            public IAddressSettingsCollectionStorage Create() => this;
        }

        private sealed class CredentialStorage : MemoryStorage<ICredentialSettingsCollection>, ICredentialSettingsCollectionStorage, ICredentialSettingsCollectionStorageFactory
        {
            public ICredentialSettingsCollectionStorage Create() => this;
        }

        private readonly AddressStorage addresses = new AddressStorage();
        private readonly CredentialStorage credentials = new CredentialStorage();

        private ConnectionSettingsCollectionStorage CreateStorage() => new ConnectionSettingsCollectionStorage
        {
            AddressSettingsCollectionStorageFactory = addresses,
            CredentialSettingsCollectionStorageFactory = credentials
        };

        private static AddressSettings Address(string id, params string[] references) =>
            new AddressSettings("net.tcp://srv:8085/PatWinService/PatWinServiceWCF") { Id = id, References = references.ToList() };

        [Fact]
        public void AnAddressWithoutLoginGetsANewLinkedDefaultLoginAndIsSavedBack()
        {
            addresses.Stored = new AddressSettingsCollection { Address("a1") };
            credentials.Stored = new CredentialSettingsCollection();

            IConnectionSettingsCollection items = CreateStorage().Load();

            IConnectionSettings connection = Assert.Single(items);
            string credentialId = connection.CredentialSettings.Id;
            Assert.Equal(new[] { credentialId }, connection.AddressSettings.References);
            Assert.Equal(new[] { "a1" }, connection.CredentialSettings.References);
            Assert.Equal(credentialId, items.DefaultSettingsRelation.CredentialSettingsId);
            Assert.Equal("a1", items.DefaultSettingsRelation.AddressSettingsId);
            Assert.Equal(1, credentials.Saves);
            Assert.Equal(credentialId, credentials.Stored.DefaultId);
            Assert.Equal("a1", addresses.Stored.DefaultId);
        }

        [Fact]
        public void ADanglingReferenceIsRepairedUnderItsId()
        {
            addresses.Stored = new AddressSettingsCollection { Address("a1", "gone") };
            credentials.Stored = new CredentialSettingsCollection { new CredentialSettings { Id = "c2", Name = "other", References = new List<string>() } };

            IConnectionSettingsCollection items = CreateStorage().Load();

            Assert.Equal("gone", Assert.Single(items).CredentialSettings.Id);
            ICredentialSettings repaired = credentials.Stored.Single(x => x.Id == "gone");
            Assert.Equal(new[] { "a1" }, repaired.References);
        }

        [Fact]
        public void SaveSplitsPairsSharingOneAddressIntoOneAddressWithBothLogins()
        {
            var address = Address("a1");
            var items = new ConnectionSettingsCollection
            {
                new ConnectionSettings(address, new CredentialSettings { Id = "c1", Name = "one", Source = "F" }),
                new ConnectionSettings(Address("a1"), new CredentialSettings { Id = "c2", Name = "two", Source = "F" })
            };
            items.DefaultSettingsRelation = new ConnectionSettingsRelation("a1", "c1");

            CreateStorage().Save(items);

            IAddressSettings saved = Assert.Single(addresses.Stored);
            Assert.Equal(new[] { "c1", "c2" }, saved.References.OrderBy(x => x));
            Assert.Equal(2, credentials.Stored.Count);
            Assert.Equal(2, CreateStorage().Load().Count);
        }

        [Fact]
        public void APairWithAMissingHalfIsAddedAndItsPresentHalfGetsAnId()
        {
            var address = Address(null);
            var items = new ConnectionSettingsCollection { new ConnectionSettings(), new ConnectionSettings(address, null) };

            Assert.Equal(2, items.Count);
            Assert.Null(items[0].AddressSettings);
            Assert.False(string.IsNullOrEmpty(address.Id));
            Assert.Null(items[1].CredentialSettings);
        }

        [Fact]
        public void TheServiceNameOfALoginSurvivesWritingAndReadingTheXml()
        {
            var written = new CredentialSettingsCollection { new CredentialSettings { Id = "c1", Name = "one", ServiceName = "svc" } };
            var text = new StringWriter();
            using (XmlWriter writer = XmlWriter.Create(text))
            {
                writer.WriteStartElement("CredentialSettingsCollection");
                written.WriteXml(writer);
                writer.WriteEndElement();
            }

            var read = new CredentialSettingsCollection();
            using (XmlReader reader = XmlReader.Create(new StringReader(text.ToString())))
            {
                reader.MoveToContent();
                read.ReadXml(reader);
            }

            ICredentialSettings login = Assert.Single(read);
            Assert.Equal("svc", login.ServiceName);
        }
    }
}
