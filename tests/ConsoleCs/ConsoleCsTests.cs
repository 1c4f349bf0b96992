/*
 * Runs example console programs, picked by folder and program name through Exe, with Run, and
 * checks the Output and ExitCode that Run returns.
 */
using System;
using System.IO;
using System.Linq;
using Xunit;
using static TestSupport.Parts;

public class ConsoleCsTests
{
    [Fact]
    public void ForExamplePrintsZeroToHundredInTens()
    {
        var r = Run(Exe("008_part", "ForExample"));
        // Range(0, 11) yields 0 to 10, so the expected text is eleven lines, 0, 10, 20 up to 100,
        // each ended by \n.
        Assert.Equal(string.Concat(Enumerable.Range(0, 11).Select(i => i * 10 + "\n")), r.Output);
    }

    [Theory]
    [InlineData("022_part")]
    [InlineData("035_part")]
    public void LoopPerformancePrintsTheUserNameThousandTimes(string folder)
    {
        var r = Run(Exe(folder, "LoopPerformance"));
        // RemoveEmptyEntries drops the empty piece after the final newline, so 1000 printed lines
        // split into exactly 1000 entries.
        var lines = r.Output.Split(new[] { '\n' }, StringSplitOptions.RemoveEmptyEntries);
        Assert.Equal(1000, lines.Length);
        Assert.All(lines, line => Assert.Equal(Environment.UserName, line));
    }

    [Fact]
    public void WhileExampleRunsItsLoopAndPrintsNothing()
    {
        var r = Run(Exe("031_part", "WhileExample"));
        Assert.Equal(0, r.ExitCode);
        Assert.Equal("", r.Output);
    }

    [Fact]
    public void ReadFromFilePrintsTheFileOfTheWorkingFolderLineByLine()
    {
        var dir = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())).FullName;
        // The file uses \r\n, yet the expected output has plain \n and keeps the empty second
        // line.
        File.WriteAllText(Path.Combine(dir, "MySampleFile.txt"), "first\r\n\r\nthird");
        var r = Run(Exe("038_part", "ReadFromFile"), workDir: dir);
        Assert.Equal("first\n\nthird\n", r.Output);
    }

    [Fact]
    public void ReadFromFileFailsWhenTheFileIsMissing()
    {
        var dir = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())).FullName;
        // The fresh folder has no MySampleFile.txt, so the run must fail and name the exception in
        // its output.
        var r = Run(Exe("038_part", "ReadFromFile"), workDir: dir);
        Assert.NotEqual(0, r.ExitCode);
        Assert.Contains("System.IO.FileNotFoundException", r.Output);
    }

    [Fact]
    public void ShortCircuitingPrintsLeftOnly()
    {
        Assert.Equal("Left\n", Run(Exe("039_part", "ShortCircuiting")).Output);
    }
}
