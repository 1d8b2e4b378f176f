using SelriRa.DataContract;
using System;
using System.Collections.Generic;
using System.ComponentModel;
using System.Linq;
using System.Reflection;
using System.ServiceModel.Web;

namespace SelriRa.Tools {
	/// <summary>
	/// Builds lookup tables from the IWebApi and IWebAuthentication interfaces once, in the static
	/// constructor; every table is keyed by the route path derived from each operation's
	/// UriTemplate, or by the method name when an earlier operation already holds that path.
	/// </summary>
	public static class InterfaceMetadata {

		public static string Description { get; }

		public static Dictionary<string, List<string>> Categories { get; } = new Dictionary<string, List<string>> ();

		public static Dictionary<string, string[]> FunctionInfos { get; } = new Dictionary<string, string[]> ();

		public static Dictionary<string, Dictionary<string, string>> ParameterInfos { get; } = new Dictionary<string, Dictionary<string, string>> ();

		/// <summary>
		/// Looks in IWebApi first and falls back to IWebAuthentication, so if both declare the same
		/// name, the IWebApi method wins. Returns null when neither declares it.
		/// </summary>
		public static MethodInfo GetMethod (string name) {
			var func = typeof (IWebApi).GetMethod (name);
			if (func == null)
				return typeof (IWebAuthentication).GetMethod (name);
			else
				return func;
		}

		static InterfaceMetadata () {
			// Union removes duplicate MethodInfo entries. A method that throws anywhere in the
			// body is skipped silently by the empty catch.
			foreach (var method in typeof (IWebApi).GetMethods ().Union (typeof (IWebAuthentication).GetMethods ())) {
				try {
					string category = null;
					// WebGet carries no Method argument, so GET stays the default unless a
					// WebInvoke attribute sets one.
					string httpmethod = "GET";
					string displayname = null;
					string description = null;
					string url = method.Name;

					// get all custom attributes for this method
					foreach (var attr in method.CustomAttributes) {
						if (attr.AttributeType == typeof (CategoryAttribute)) {
							category = attr.ConstructorArguments.First ().Value.ToString ();
						}
						else if (attr.AttributeType == typeof (WebInvokeAttribute)) {
							// WebInvoke without a named Method argument uses POST.
							httpmethod = attr.NamedArguments.Where (arg => "Method".Equals (arg.MemberName)).Select (arg => arg.TypedValue.Value).SingleOrDefault ()?.ToString () ?? "POST";
						}
						else if (attr.AttributeType == typeof (DisplayNameAttribute)) {
							displayname = attr.ConstructorArguments.First ().Value.ToString ();
						}
						else if (attr.AttributeType == typeof (DescriptionAttribute)) {
							description = attr.ConstructorArguments.First ().Value.ToString ();
						}

						if (attr.AttributeType == typeof (WebGetAttribute) || attr.AttributeType == typeof (WebInvokeAttribute)) {
							// The route key is the template without its query string or leading
							// slash, e.g. "/docs/{id}?x={x}" gives "docs/{id}". With no template,
							// the method name is kept.
							var uri = attr.NamedArguments.Where (arg => "UriTemplate".Equals (arg.MemberName)).Select (arg => arg.TypedValue.Value).FirstOrDefault ()?.ToString ();
							if (!string.IsNullOrEmpty (uri)) {
								if (uri.Contains ("?")) {
									url = uri.Substring (0, uri.IndexOf ("?")).TrimStart ('/');
								}
								else {
									url = uri.TrimStart ('/');
								}
							}
						}
					}

					// Operations without a Category attribute are listed under "default".
					if (string.IsNullOrEmpty (category)) {
						category = "default";
					}

					// A route shared with an operation already listed (e.g. GET and POST on one
					// template) is keyed by the method name, so both operations are kept.
					if (FunctionInfos.ContainsKey (url)) {
						url = method.Name;
					}

					if (!Categories.ContainsKey (category)) {
						Categories.Add (category, new List<string> ());
					}
					Categories[category].Add (url);

					FunctionInfos.Add (url, new string[] { httpmethod, displayname, description });

					// Parameters without a Description attribute are left out of the inner
					// dictionary.
					ParameterInfos.Add (url, new Dictionary<string, string> ());
					foreach (var param in method.GetParameters ()) {
						foreach (var attr in param.CustomAttributes) {
							if (attr.AttributeType == typeof (DescriptionAttribute)) {
								ParameterInfos[url].Add (param.Name, attr.ConstructorArguments.First ().Value.ToString ());
							}
						}
					}
				}
				catch { }
			}

			// Throws a TypeInitializationException on first use if IWebApi has no Description
			// attribute.
			Description = typeof (IWebApi).GetCustomAttribute<DescriptionAttribute> ().Description;
		}

	}
}
