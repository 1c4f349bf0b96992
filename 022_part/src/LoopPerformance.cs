/*
 * Writes the current user name to the console 1000 times, reading it again on each pass.
 */
using System;

public class LoopPerformance
{
    [STAThread]
    public static void Main()
    {
        int index = 1;
        do
        {
            Console.WriteLine(UserName());
            // Runs passes 1 through 1000; the loop exits once index reaches 1001.
            index = checked(index + 1);
        }
        while (index <= 1000);
    }

    public static string UserName()
    {
        return System.Environment.UserName;
    }
}
