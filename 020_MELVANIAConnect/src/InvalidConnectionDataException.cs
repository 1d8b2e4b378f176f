/*
 * Defines a base exception for invalid connection data that records which property failed. Three
 * subclasses cover a missing password, source or user, each supplying the property name and a
 * resource message.
 */
using MELVANIA.Connect.Properties;
using System;

namespace MELVANIA.Connect
{
    public class InvalidConnectionDataException : InvalidOperationException
    {
        /// <summary>
        /// The message is the general resource text, a space, then the specific message. The
        /// protected constructor means only subclasses create instances.
        /// </summary>
        protected InvalidConnectionDataException(string invalidPropertyName, string message)
            : base(Properties.Resources.strInvalidConnectionData + " " + message)
        {
            InvalidPropertyName = invalidPropertyName;
        }

        public string InvalidPropertyName { get; }
    }

    public class PasswordNullException : InvalidConnectionDataException
    {
        public PasswordNullException() : base(nameof(IIdentity.Password), Properties.Resources.strPasswordWasNotSet)
        { }
    }
    public class SourceNullException : InvalidConnectionDataException
    {
        public SourceNullException() : base(nameof(IIdentity.Source), Properties.Resources.strSourceMayNotBeEmpty)
        { }
    }
    public class UserNullException : InvalidConnectionDataException
    {
        public UserNullException() : base(nameof(IIdentity.User), Properties.Resources.strUserMayNotBeEmpty)
        { }
    }
}
