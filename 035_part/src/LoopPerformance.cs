/*
 * Prints the current user's name 1000 times, reading it once before looping i from 1 through 1000.
 */
using System;
public class LoopPerformance
{
	public LoopPerformance()
	{
	}
	[STAThread]
	public static void Main()
	{
		int i;
		string SomeName;
		SomeName = UserName();
		i = 1;
		do
		{
			Console.WriteLine(SomeName);
			i = checked(i + 1);
		}
		while (i <= 1000);
	}
	public static string UserName()
	{
		return System.Environment.UserName;
	}
}
