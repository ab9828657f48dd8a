/*
 * Tests the example end to end: each test runs ExampleAnalog.exe under Mono, passing a card name
 * and eight analog input values in environment variables, then compares the printed lines.
 */
using System;
using System.Diagnostics;
using System.IO;
using Xunit;

namespace ExampleAnalog.Tests
{
    public class ProgramTests
    {
        // Runs ExampleAnalog.exe under Mono as a user does, with the driver stand-in's settings,
        // and returns the lines it printed.
        static string[] Run(string cards)
        {
            var start = new ProcessStartInfo("mono", Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "ExampleAnalog.exe"))
            {
                UseShellExecute = false,
                RedirectStandardOutput = true
            };
            start.EnvironmentVariables["TEDIA_DAQ01_CARDS"] = cards;
            start.EnvironmentVariables["TEDIA_DAQ01_AIN"] = "100,110,120,130,140,150,160,170";
            using (var program = Process.Start(start))
            {
                // Reading all output before WaitForExit keeps the child from blocking on a full
                // pipe.
                string output = program.StandardOutput.ReadToEnd();
                program.WaitForExit();
                return output.Split(new[] { '\n' }, StringSplitOptions.RemoveEmptyEntries);
            }
        }

        [Fact]
        public void PrintsInputs0_6And7()
        {
            // The eight values map to inputs 0 to 7 in order, so input 6 reads 160.
            Assert.Equal(new[] { "Opened device: \"EXAM_ANALOG\"", "AIN [0]: 100", "AIN [6]: 160", "AIN [7]: 170", "OK" },
                Run("EXAM_ANALOG"));
        }

        [Fact]
        public void WithNoCardPrintsTheInitErrorAndEnds()
        {
            // An empty card list makes initialisation fail, so exactly one error line is expected.
            string line = Assert.Single(Run(""));
            Assert.StartsWith("Error: \"", line);
            Assert.EndsWith("\" in function: Td_Init_Driver", line);
        }
    }
}
