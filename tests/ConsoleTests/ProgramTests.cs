/*
 * Runs each console program's Main as the program runs it and checks what it prints; the
 * tokenizer's class is also checked on its own.
 */
using System;
using System.Globalization;
using System.IO;
using System.Threading;
using tokenizer;
using Xunit;

namespace ConsoleTests
{
	// The programs write to the one Console, so these tests take turns.
	[Collection("Console")]
	public class ProgramTests
	{
		/// <summary>
		/// Swaps Console.Out for a StringWriter, runs the named assembly's entry point in this
		/// AppDomain and records any exception instead of failing, so each test can check the
		/// output and the exception on their own.
		/// </summary>
		private static string[] Run(string program, out Exception thrown)
		{
			TextWriter original = Console.Out;
			StringWriter output = new StringWriter();
			thrown = null;
			Console.SetOut(output);
			try
			{
				AppDomain.CurrentDomain.ExecuteAssemblyByName(program);
			}
			catch (Exception e)
			{
				thrown = e;
			}
			finally
			{
				// Restoring in finally keeps later tests printing to the real console even when
				// the program throws.
				Console.SetOut(original);
			}
			// With StringSplitOptions.None, output ending in a newline leaves an empty last
			// element, which is why the tokenizer test expects a trailing "".
			return output.ToString().Split(new[] { Environment.NewLine }, StringSplitOptions.None);
		}

		[Fact]
		public void ExceptDividesEachItemByItsIndexThenReportsTheReadPastTheEnd()
		{
			Exception thrown;
			string[] lines = Run("Except", out thrown);
			Assert.Null(thrown);
			Assert.Equal("0 NaN", lines[0]);
			for (int i = 1; i <= 9; i++)
				Assert.Equal(i + " 1", lines[i]);
			// The exception message and stack trace follow the ten numbered lines, and the frame
			// naming Main is expected three lines below the message.
			Assert.StartsWith("general exceptionIndex was out of range.", lines[10]);
			Assert.Contains("Except.ArrayTest.Main", lines[13]);
		}

		[Fact]
		public void TokTestPrintsEachWord()
		{
			Exception thrown;
			Assert.Equal(new[] { "Hello", "VB", "World", "" }, Run("tokenizer", out thrown));
			Assert.Null(thrown);
		}

		[Fact]
		public void SumDemoPrintsTheSumInTheCurrentCulture()
		{
			CultureInfo culture = Thread.CurrentThread.CurrentCulture;
			// Invariant culture makes the decimal separator a dot; the finally block puts back the
			// thread's culture so other tests are unaffected.
			Thread.CurrentThread.CurrentCulture = CultureInfo.InvariantCulture;
			Exception thrown;
			try
			{
				Assert.Equal("sum = 5.21", Run("part", out thrown)[0]);
			}
			finally
			{
				Thread.CurrentThread.CurrentCulture = culture;
			}
		}

		[Fact]
		public void ArraysCatchesTheReadPastTheEndThenReadsWithinBounds()
		{
			Exception thrown;
			string[] lines = Run("Arrays", out thrown);
			Assert.Null(thrown);
			for (int n = 0; n <= 10; n++)
				Assert.Equal(n + " " + n, lines[n]);
			for (int n = 0; n <= 19; n++)
				Assert.Equal((n / 2).ToString(), lines[11 + n]);
			// The digits 0 to 9 are expected on the same line as the exception message.
			Assert.StartsWith("0123456789Index was out of range.", lines[31]);
			Assert.Contains("Arrays.ArrayTest.Main", lines[34]);
			Assert.Equal("end of loop", lines[35]);
			for (int n = 0; n <= 9; n++)
				Assert.Equal(n.ToString(), lines[36 + n]);
			Assert.Equal("end of loop", lines[46]);
		}
	}

	public class StringTokenizerTests
	{
		[Fact]
		public void EachSeparatorCharacterSplitsAndPastTheLastWordIsEmpty()
		{
			// Each character of ", " is a separator, so the comma and the space that follows it
			// give an empty word between "a" and "b".
			StringTokenizer st = new StringTokenizer("a, b,c", ", ");
			Assert.Equal("a", st.nextToken());
			Assert.Equal("", st.nextToken());
			Assert.Equal("b", st.nextToken());
			Assert.Equal("c", st.nextToken());
			Assert.Equal("", st.nextToken());
			Assert.Equal("", st.nextToken());
		}

		[Fact]
		public void SetSeparatorStartsAgainAtTheFirstWord()
		{
			// Without a separator argument the words split at the space only, so the first word
			// keeps its comma.
			StringTokenizer st = new StringTokenizer("a, b,c");
			Assert.Equal("a,", st.nextToken());
			st.setSeparator(",");
			Assert.Equal("a", st.nextToken());
			Assert.Equal(" b", st.nextToken());
		}
	}
}
