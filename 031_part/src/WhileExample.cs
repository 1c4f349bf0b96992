/// <summary>
/// Main adds ten to a counter from zero until it passes 100, ending at 110.
/// </summary>
public class WhileExample
{
	public WhileExample()
	{
	}

	[System.STAThreadAttribute()]
	public static void Main()
	{
		int a = default;
		int b = 0;
		int c;
		int d = 100;
		c = 10;
		while (a <= d)
		{
			a = checked(a + c);
		}
	}
}
