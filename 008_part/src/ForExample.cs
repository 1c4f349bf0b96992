using System;
using System.Linq;

public class ForExample
{
    [STAThread]
    public static void Main()
    {
        int i, from = 0, to = 100, step = 10;
        // Inclusive bound prints 11 values, 0 through 100; step must stay positive or the loop
        // never ends.
        for (i = (from); i <= (to); i += step)
        {
            Console.WriteLine(i); // Print to console
        }

        /* For Loop demo 
         * program to print numbers 0 to 100 in steps of 10
         */
    }
}
