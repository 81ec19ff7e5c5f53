/*
 * Feeds Module1.Main a temporary XML file and scripted console input, then checks that a malformed
 * query reports an error and later queries still print matches.
 */
using System;
using System.IO;
using Xunit;

namespace InteractiveXmlQuery
{
	public class Module1Tests
	{
		[Fact]
		public void AnswersTypedQueriesUntilExitAndAsksAgainAfterABadOne()
		{
			string path = Path.GetTempFileName();
			File.WriteAllText(path, "<hotels><hotel id=\"h1\"><name>Park Lodge</name></hotel></hotels>");
			TextWriter oldOut = Console.Out;
			TextReader oldIn = Console.In;
			var output = new StringWriter();
			try
			{
				// File path first, then a malformed query, two valid ones, and EXIT to end the
				// loop.
				Console.SetIn(new StringReader(path + "\n/hotels/hotel[\n/hotels/hotel/name\n//@id\nEXIT\n"));
				Console.SetOut(output);
				Module1.Main();
			}
			finally
			{
				// Restored in finally so the console is reset even if Main throws.
				Console.SetOut(oldOut);
				Console.SetIn(oldIn);
				File.Delete(path);
			}
			string text = output.ToString();
			Assert.Contains("An error occurred: ", text);
			Assert.Contains("Node Type: Element" + Environment.NewLine + "name: Park Lodge", text);
			Assert.Contains("Node Type: Attribute" + Environment.NewLine + "id: h1", text);
		}
	}
}
