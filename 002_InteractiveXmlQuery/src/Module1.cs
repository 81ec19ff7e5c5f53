/*
 * Loads an XML file named at the console, then reads XPath expressions in a loop and prints each
 * selected node's type, name and value. PromptForQuery clears the shared boolContinue flag on EXIT
 * or end of input, which stops Main's loop.
 */
using System;
using System.Data;
using Microsoft.VisualBasic;
using System.Xml;
using System.Xml.XPath;

namespace InteractiveXmlQuery
{
	sealed class Module1
	{
		static bool boolContinue;

		[STAThreadAttribute()]
		public static void Main()
		{
			try
			{
				string strQuery;
				string strDoc;
				XmlDocument myDoc = new XmlDocument();
				Console.WriteLine("Enter the full path and file name of the target XML document:");
				strDoc = Console.ReadLine();
				// A bad path or malformed XML skips the loop and ends the program through the
				// outer message box.
				myDoc.Load(strDoc);
				XPathNavigator rootNav = myDoc.CreateNavigator();
				boolContinue = true;
				while (boolContinue) {
					Console.WriteLine("To exit, type 'EXIT' and hit ENTER...");
					Console.WriteLine();
					strQuery = PromptForQuery();
					try
					{
						// Bad expressions are reported by the catch below and the loop goes on;
						// the text EXIT is itself still selected once before the flag is checked.
						XPathNodeIterator iter = rootNav.Select(strQuery);
						while (iter.MoveNext()) {
							var currentNode = iter.Current;
							Console.WriteLine("Node Type: " + currentNode.NodeType.ToString());
							Console.WriteLine(currentNode.Name + ": " + currentNode.Value);
							Console.WriteLine();
						}
					}
					catch (XPathException ex)
					{
						Console.WriteLine("An error occurred: " + ex.Message);
					}
					Console.WriteLine();
					Console.WriteLine();
				}
			}
			catch (Exception ex)
			{
				Interaction.MsgBox("An error occurred: " + ex.Message);
			}
		}
		public static string PromptForQuery()
		{
			string tmpResponse;
			Console.WriteLine("Type a valid XPath expression, then hit ENTER:");
			tmpResponse = Console.ReadLine();
			// The match is case-sensitive after trimming, so " EXIT " stops the loop but "exit" is
			// run as a query.
			if (tmpResponse == null || Strings.Trim(tmpResponse) == "EXIT")
			{
				boolContinue = false;
			}
			return Strings.Trim(tmpResponse);
		}
	}
}
