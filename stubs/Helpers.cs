/*
 * Stand-in for Microsoft.VisualBasic.Helpers, which no package serves: each member hands on to
 * the same call in Microsoft.VisualBasic.CompilerServices.
 */
using System;
using Microsoft.VisualBasic.CompilerServices;

namespace Microsoft.VisualBasic.Helpers
{
	public sealed class ProjectData
	{
		public static void SetProjectError(Exception ex)
		{
			CompilerServices.ProjectData.SetProjectError(ex);
		}

		public static void ClearProjectError()
		{
			CompilerServices.ProjectData.ClearProjectError();
		}
	}

	public sealed class IntegerType
	{
		public static int FromObject(object Value)
		{
			return CompilerServices.IntegerType.FromObject(Value);
		}
	}

	public sealed class StringType
	{
		public static string FromDouble(double Value)
		{
			return CompilerServices.StringType.FromDouble(Value);
		}
	}
}
