/*
 * Demonstrates && short-circuiting: only "Left" prints, because Test always returns false.
 */
using System;

public class ShortCircuiting
{
    [STAThread]
    public static void Main()
    {
        if (Test("Left") && Test("Right")) {}
    }

    public static bool Test(String sInput)
    {
        System.Console.WriteLine(sInput);
        return false;
    }
}
