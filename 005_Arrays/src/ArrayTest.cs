/*
 * Main fills an eleven-slot float array and a ten-item ArrayList, then reads the list three times:
 * within bounds, with Count as an inclusive bound and the exception caught, and within bounds again.
 */
using System;
using System.Collections;
namespace Arrays
{
	public class ArrayTest
	{
		// Main subroutine
		[STAThread()]
		public static void  Main()
		{
			ArrayList numbers;
			int n;
			
			int a = 10;
			// Eleven slots, so the inclusive bound n <= 10 stays in range.
			float[] d = new float[11];
			
			for (n = 0; n <= 10; n++)
			{
				d[n] = n;
				Console.WriteLine(n + " " + d[n]);
			}
			
			numbers = new System.Collections.ArrayList();
			for (n = 0; n <= (9); n++)
			{
				numbers.Add(n);
			}
			for (n = 0; n <= numbers.Count - 1; n++)
			{
				Console.WriteLine(numbers[n] );
				Console.WriteLine(numbers[n] );
			}
			
			try
			{
				// Count rather than Count - 1 makes the last pass ask for index 10, which throws
				// after 0 to 9 are written.
				for (n = 0; n <= numbers.Count; n++)
					Console.Write( numbers[n]);
			}
			catch (System.Exception oEx)
			{
				Microsoft.VisualBasic.CompilerServices.ProjectData.SetProjectError(oEx);
				Console.WriteLine(oEx.Message);
				Console.WriteLine(oEx.StackTrace);
				Microsoft.VisualBasic.CompilerServices.ProjectData.ClearProjectError();
			}
			Console.WriteLine("end of loop");
			
			// There is no handler here, so the bound is Count - 1 and the final message is printed.
			for (n = 0; n <= numbers.Count - 1; n++)
				Console.WriteLine(numbers[n]);
			Console.WriteLine("end of loop");
		}
	}
}
