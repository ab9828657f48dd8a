/*
 * Reads one set of analog samples from a data acquisition board through the TediaDaq01 driver and
 * prints them. Main opens the driver, configures three inputs, starts acquisition, reads once,
 * stops, prints the first three values and closes the driver. Every driver call's result goes
 * through ResolveError, and Main returns at the first nonzero code.
 */
using System;
using System.Text;
using tediadaq01_dotnet;

namespace ExampleAnalog
{
    class Program
    {
        static void Main(string[] args)
        {
            // Starts at zero and is set through the ref parameter of Td_Init_Driver; every later
            // driver call takes this handle.
            uint uiHandle = 0;
            StringBuilder sDevName = new StringBuilder("EXAM_ANALOG", 30);
            uint[] uiData;

            //TEDIA_DAQ driver initialisation
            if (!ResolveError(TediaDaq01.Td_Init_Driver(ref uiHandle, sDevName)))
                return;

            Console.WriteLine("Opened device: \"" + sDevName + "\"");
            
            //Board configuration

            /* AIN_0*/
            // Config Analog_Input [AIN_0]
            if (!ResolveError(TediaDaq01.Td_Config_Acquisition(uiHandle, 0, 0, 0, 3)))
                return;

            /* AIN_6 */
            // Config Analog_Input [AIN_6]
            if (!ResolveError(TediaDaq01.Td_Config_Acquisition(uiHandle, 6, 4, 1, 3)))
                return;

            /* AIN_7 */
            // Config Analog_Input [AIN_7]
            if (!ResolveError(TediaDaq01.Td_Config_Acquisition(uiHandle, 7, 5, 2, 3)))
                return;
           
            //Start acquisition
            if (!ResolveError(TediaDaq01.Td_Start_Acquisition(uiHandle, 1)))
                return;

            // The buffer length and the count given to the read call are both 20.
            uiData = new uint[20];
            //Get data
            if (!ResolveError(TediaDaq01.Td_Get_SingleAcquisition(uiHandle, uiData, 20)))
                return;

            //Stop acquisition
            if (!ResolveError(TediaDaq01.Td_Stop_Acquisition(uiHandle)))
                return;


            //Afficher données
            Console.WriteLine("AIN [0]: " + uiData[0].ToString());
            Console.WriteLine("AIN [6]: " + uiData[1].ToString());
            Console.WriteLine("AIN [7]: " + uiData[2].ToString());

            //Close driver
            if (!ResolveError(TediaDaq01.Td_Close_Driver(uiHandle)))
                return;

            // Reached only when every driver call, including the close, returned zero.
            Console.WriteLine ("OK");
        }
        
        /*
         * Print error 
         */
        static bool ResolveError(UInt32 Err)
        {
            // Zero means success; any other code is looked up for a message and the function name.
            if (Err != 0)
            {
                // Both buffers reserve 500 characters for the driver's lookup to fill.
                StringBuilder sErrorMessage = new StringBuilder(500);
                StringBuilder sFunctionName = new StringBuilder(500);

                TediaDaq01.Td_Get_ErrorMessage(Err, sFunctionName, sErrorMessage);

                Console.WriteLine("Error: \"" + sErrorMessage + "\"" + " in function: " + sFunctionName);
             
                // False makes the caller return from Main at once.
                return false;
            }
            else
            {
                return true;
            }
        }
    }
}
