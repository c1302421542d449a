/*
 * Fills a float array and a list with 0 through 9, then walks the list one index past its end,
 * printing each index with value divided by index. Whichever exception stops the loop is recorded
 * with ProjectData, its message and stack trace are printed, and then it is cleared.
 */
using Microsoft.VisualBasic.CompilerServices;
using System.Diagnostics;
using System.Collections;
using Microsoft.VisualBasic;
using System;

namespace Except
{
	public class ArrayTest
	{
		
		public ArrayTest()
		{
		}
		
		[STAThread]
		public static void Main()
		{
			ArrayList lis;
			int i;
			int intCounter = 10;
			float[] A = new float[11];
			{
				i = 0;
				do
				{
					A[i] = i;
					i = checked(i + 1);
				}
				while (i <= 9);
			}
			lis = new ArrayList();
			{
				i = 0;
				do
				{
					lis.Add(i);
					i = checked(i + 1);
				}
				while (i <= 9);
			}
			int r;
			
			try
			{
				// With Count (10) as the bound and a <= test, i reaches 10, one past the last
				// index 9.
				for (i = 0; i <= lis.Count; i = checked(i + 1))
				{
					// At i = 10 the ArrayList indexer throws ArgumentOutOfRangeException, which
					// only the general Exception handler matches.
					r = IntegerType.FromObject(lis[i]);
					// Both operands are doubles, so i = 0 gives 0/0 = NaN with no
					// DivideByZeroException, and i = 1 to 9 give 1.
					Console.WriteLine(i.ToString() + " " + StringType.FromDouble((double) r / (double) i));
				}
			}
			catch (DivideByZeroException dE)
			{
				ProjectData.SetProjectError(dE);
				Console.WriteLine(dE.Message);
				Console.WriteLine(dE.StackTrace);
				ProjectData.ClearProjectError();
			}
			catch (IndexOutOfRangeException IOORE)
			{
				ProjectData.SetProjectError(IOORE);
				Console.WriteLine(IOORE.Message);
				Console.WriteLine(IOORE.StackTrace);
				ProjectData.ClearProjectError();
			}
			catch (Exception x)
			{
				ProjectData.SetProjectError(x);
				Console.WriteLine("general exception" + x.Message);
				Console.WriteLine(x.StackTrace);
				ProjectData.ClearProjectError();
			}
		}
	}
}
