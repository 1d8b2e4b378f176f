/*
 * Maps a protocol name to a resource provider: "file" gives ResProvFile, "cmisAtom" and "cmisJson"
 * give ResProvCMIS, and "svrFile", "httpFile" and "dbObj" are delegated to a factory in the
 * Lib03Clt assembly, loaded by reflection at run time. Unknown protocols and load failures yield
 * null.
 */
using System;
using System.Reflection;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using ETWLogging;

namespace Lib03
{
    public class ResProvFactory
    {
        public static IResourceProvider ResourceProvider(string protocol)
        {
            IResourceProvider retVal = null;
            // The match is case-sensitive; any unlisted protocol returns null.
            switch (protocol)
            {
                case "file":
                    retVal = (IResourceProvider)Activator.CreateInstance(typeof(Lib03.ResProvFile));
                    break;
                case "svrFile":
                case "httpFile":
                case "dbObj":
                    retVal = CreateClientResourceProvider(protocol);
                    break;
                case "cmisAtom":
                case "cmisJson":
                    retVal = (IResourceProvider)Activator.CreateInstance(typeof(Lib03.ResProvCMIS));
                    break;
            }
            return retVal;
        }

        /// <summary>
        /// Looks up Lib03.ClientResProvFactory, ignoring case, and calls its static
        /// ResourceProvider(string). It returns null if the assembly, type or method is not found,
        /// or if anything throws.
        /// </summary>
        protected static IResourceProvider CreateClientResourceProvider(string protocol)
        {
            var assemblyName = "Lib03Clt";
            try
            {
                RalsaliaEventSource.Instance.ClientLoadAssembly(assemblyName);
                Assembly assembly = Assembly.Load(assemblyName);
                if (assembly != null)
                {
                    var type = assembly.GetType("Lib03.ClientResProvFactory", false, true);
                    if (type != null)
                    {
                        var method = type.GetMethod("ResourceProvider", new Type[] { typeof(string) });
                        if (method != null)
                            return (IResourceProvider)method.Invoke(null, new object[] { protocol });
                    }
                }
            }
            catch (Exception ex)
            {
                // Interactive sessions get a message box; otherwise the error goes to ETW and to
                // the Windows event log under the process name, where logging failures are
                // ignored.
                if (SystemInformation.UserInteractive)
                    Interaction.MsgBox(ex.Message, MsgBoxStyle.OkOnly, null);
                else
                {
                    RalsaliaEventSource.Instance.Error(ex.Message);
                    try
                    {
                        System.Diagnostics.EventLog.WriteEntry(System.Diagnostics.Process.GetCurrentProcess().ProcessName, ex.Message, System.Diagnostics.EventLogEntryType.Error);
                    }
                    catch (Exception)
                    {
                        // The error has already been written to ETW.
                    }
                }
            }
            return null;
        }

    }
}
