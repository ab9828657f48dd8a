using System.Runtime.InteropServices;
using System.Text;

namespace tediadaq01_dotnet
{
    /// <summary>
    /// The functions of the tedia_DAQ01 driver library that the example calls. Results are 0 on
    /// success, else an error code for Td_Get_ErrorMessage; the arrays and builders come back
    /// written by the driver.
    /// </summary>
    public static class TediaDaq01
    {
        const string Library = "tedia_DAQ01";

        [DllImport(Library)]
        public static extern uint Td_Init_Driver(ref uint handle, StringBuilder name);

        [DllImport(Library)]
        public static extern uint Td_Close_Driver(uint handle);

        [DllImport(Library)]
        public static extern uint Td_Get_ErrorMessage(uint error, StringBuilder nameOfFunction, StringBuilder nameOfError);

        [DllImport(Library)]
        public static extern uint Td_Config_Acquisition(uint handle, uint parametr0, uint parametr1, uint indexOfChannel, uint numberOfChannels);

        [DllImport(Library)]
        public static extern uint Td_Start_Acquisition(uint handle, uint pMode);

        [DllImport(Library)]
        public static extern uint Td_Get_SingleAcquisition(uint handle, [Out] uint[] buffer, uint sizeOfBuffer);

        [DllImport(Library)]
        public static extern uint Td_Stop_Acquisition(uint handle);
    }
}
