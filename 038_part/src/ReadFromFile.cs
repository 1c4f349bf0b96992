/// <summary>
/// Echoes each line of MySampleFile.txt, resolved against the working directory, to the console.
/// </summary>
public class ReadFromFile
{
    public ReadFromFile()
    {
    }

    [System.STAThread()]
    public static void Main()
    {
        string strLine;
        // Read the file line by line.
        string path = "MySampleFile.txt";
        System.IO.StreamReader objReader = System.IO.File.OpenText(path);
        // An empty file gives null here, so nothing prints.
        strLine = objReader.ReadLine();
        while ((strLine != null)) {
            System.Console.WriteLine(strLine);
            strLine = objReader.ReadLine();
        }
    }
}
