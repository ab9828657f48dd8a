' Declares the entry points of the native tedia_DAQ01 library so that Visual Basic code can call
' them directly; each entry is a Declare Function returning Integer, with nothing managed in
' between. Td_Init_Driver takes the handle ByRef so the library can write it back, and most other
' calls, including Td_Close_Driver, take that handle ByVal. Strings use VBByRefStr marshalling, so
' the native side can write text back into the caller's string, and ByRef Integer and Double
' arguments return values the same way. The parameter codes in tedia_daq01_c fit the Integer code
' arguments declared here.
Option Strict Off
Option Explicit On
Imports System.Runtime.InteropServices
''' <summary>
''' A Declare without a charset modifier marshals strings as ANSI by default.
''' </summary>
Module tedia_daq01h
	'*******************************************************************************
	'*                                                                             *
	'*                  TEDIA DAQ DRIVER pro Windows XP                            *
	'*                  ~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~~                          *
	'*                  pro mereni a upravu veliciny                               *
	'*                                                                             *
	'*  File              : tedia_daq01.h                                           *
	'*                      ~~~~~~~~~~~~~~                                         *
	'*                                                                             *
	'*******************************************************************************

	'*******************************************************************************
	'                   GLOBAL DEFINITIONS AND STRUCTURES
	'*******************************************************************************

	'------------------------------------------------------------------------------
	'                       DEFINITION STRUCTURES
	'------------------------------------------------------------------------------
	' nastaveni struktur musi byt jednoznacne, protoze predavane struktury
	' pres dll musi byt v kazdem miste stejne definovane.

	'------------------------------------------------------------------------------
	'                       DEFINICE API
	'------------------------------------------------------------------------------

	'------------------------------------------------------------------------------
	'                       Funkce pro inicializaci a ukonceni dll knihovny
	'------------------------------------------------------------------------------

	Public Declare Function Td_Close_Driver Lib "tedia_DAQ01" (ByVal handle As Integer) As Integer
	''' <summary>
	''' global_ability and irqcfgreg are passed by value, and only the Integer result comes back.
	''' </summary>
	Public Declare Function Td_Config_Ability_Generate_IRQ Lib "tedia_DAQ01" (ByVal handle As Integer, ByVal global_ability As Integer, ByVal irqcfgreg As Integer) As Integer
	''' <summary>
	''' Acquisition is set up for a channel span, given by a start index and a count, plus two raw
	''' parameter words.
	''' </summary>
	Public Declare Function Td_Config_Acquisition Lib "tedia_DAQ01" (ByVal handle As Integer, ByVal parametr0 As Integer, ByVal parametr1 As Integer, ByVal index_of_channel As Integer, ByVal number_of_channels As Integer) As Integer
	''' <summary>
	''' Digital I/O setup takes two parameter words and a single port index.
	''' </summary>
	Public Declare Function Td_Config_DIO Lib "tedia_DAQ01" (ByVal handle As Integer, ByVal parametr0 As Integer, ByVal parametr1 As Integer, ByVal index_of_dio As Integer) As Integer
	''' <summary>
	''' This has the same argument shape as Td_Config_Acquisition, but applies to generating.
	''' </summary>
	Public Declare Function Td_Config_Generating Lib "tedia_DAQ01" (ByVal handle As Integer, ByVal parametr0 As Integer, ByVal parametr1 As Integer, ByVal index_of_channel As Integer, ByVal number_of_channels As Integer) As Integer
	Public Declare Function Td_Config_Generating_Mode Lib "tedia_DAQ01" (ByVal handle As Integer, ByVal p_mode As Integer, ByVal d_mode As Integer, ByVal wait_for_acquisition As Integer) As Integer
	''' <summary>
	''' frequency and period are both ByRef Doubles, so the library can overwrite either one; read
	''' both back after the call rather than assuming the inputs still hold.
	''' </summary>
	Public Declare Function Td_Config_IRQTimer Lib "tedia_DAQ01" (ByVal handle As Integer, ByRef frequency As Double, ByRef period As Double) As Integer
	Public Declare Function Td_Config_ScanCounter Lib "tedia_DAQ01" (ByVal handle As Integer, ByVal parametr0 As Integer, ByVal index_ As Integer) As Integer
	''' <summary>
	''' The acquisition and generating timing calls use the same ByRef frequency and period pair as
	''' the IRQ timer.
	''' </summary>
	Public Declare Function Td_Config_Timing_Acquisition Lib "tedia_DAQ01" (ByVal handle As Integer, ByRef frequency As Double, ByRef period As Double) As Integer
	Public Declare Function Td_Config_Timing_Generating Lib "tedia_DAQ01" (ByVal handle As Integer, ByRef frequency As Double, ByRef period As Double) As Integer
	''' <summary>
	''' This call takes no handle; the two version parts come back through the ByRef Integers, and
	''' select1 is passed by value.
	''' </summary>
	Public Declare Function Td_Driver_Version Lib "tedia_DAQ01" (ByRef version_hi As Integer, ByRef version_low As Integer, ByVal select1 As Integer) As Integer
	''' <summary>
	''' buffer is a ByRef Integer, so the library receives the address of that one Integer and the
	''' storage behind it must hold size_buffer values. recorded_row is written back.
	''' </summary>
	Public Declare Function Td_Get_Buffer_Data Lib "tedia_DAQ01" (ByVal handle As Integer, ByRef buffer As Integer, ByVal size_buffer As Integer, ByRef recorded_row As Integer) As Integer
	''' <summary>
	''' count_new_row is written back by the library, and the Integer result is returned separately.
	''' </summary>
	Public Declare Function Td_Get_Buffer_Status Lib "tedia_DAQ01" (ByVal handle As Integer, ByRef count_new_row As Integer) As Integer
	''' <summary>
	''' The counter read receives a start index, a count and a source by value, with the values
	''' returned through the buffer address.
	''' </summary>
	Public Declare Function Td_Get_Counter Lib "tedia_DAQ01" (ByVal handle As Integer, ByVal index_of_counter As Integer, ByRef buffer As Integer, ByVal number_of_counters As Integer, ByVal source As Integer) As Integer
	Public Declare Function Td_Get_Counter_Status Lib "tedia_DAQ01" (ByVal handle As Integer, ByVal index_of_counter As Integer, ByVal name_of_parameter As Integer, ByRef value As Integer) As Integer
	''' <summary>
	''' Name must be sized before the call, because VBByRefStr gives the native side a buffer only
	''' as long as the string passed in.
	''' </summary>
	Public Declare Function Td_Get_DeviceName Lib "tedia_DAQ01" (<MarshalAs(UnmanagedType.VBByRefStr)> ByRef Name As String, ByVal index_of_device As Integer) As Integer
	Public Declare Function Td_Get_DeviceType Lib "tedia_DAQ01" (<MarshalAs(UnmanagedType.VBByRefStr)> ByRef name_of_type As String, ByVal index_of_type As Integer) As Integer
	Public Declare Function Td_Get_DI Lib "tedia_DAQ01" (ByVal handle As Integer, ByVal index_of_input As Integer, ByRef buffer As Integer, ByVal number_of_inputs As Integer) As Integer
	''' <summary>
	''' This takes an Integer code and writes a function name and an error name into two strings,
	''' which must both be sized in advance.
	''' </summary>
	Public Declare Function Td_Get_ErrorMessage Lib "tedia_DAQ01" (ByVal error_Renamed As Integer, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef name_of_function As String, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef name_of_error As String) As Integer
	Public Declare Function Td_Get_Generating_Status Lib "tedia_DAQ01" (ByVal handle As Integer, ByVal name_of_parameter As Integer, ByRef result As Integer) As Integer
	''' <summary>
	''' Answers come back in numerical_result or alphanumeric_result, and type_of_result is written
	''' back. The INFO_TYPE_ codes fit the name_of_parameter argument.
	''' </summary>
	Public Declare Function Td_Get_Info_DeviceName Lib "tedia_DAQ01" (<MarshalAs(UnmanagedType.VBByRefStr)> ByRef Name As String, ByVal name_of_parameter As Integer, ByRef numerical_result As Double, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef alphanumeric_result As String, ByRef type_of_result As Integer) As Integer
	Public Declare Function Td_Get_Info_DeviceType Lib "tedia_DAQ01" (<MarshalAs(UnmanagedType.VBByRefStr)> ByRef name_of_type As String, ByVal name_of_parameter As Integer, ByRef numerical_result As Double, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef alphanumeric_result As String, ByRef type_of_result As Integer) As Integer
	''' <summary>
	''' The device and type counts pair with the index-based name queries Td_Get_DeviceName and
	''' Td_Get_DeviceType.
	''' </summary>
	Public Declare Function Td_Get_Number_Of_Devices Lib "tedia_DAQ01" (ByRef number_of_devices As Integer) As Integer
	Public Declare Function Td_Get_Number_Of_Types Lib "tedia_DAQ01" (ByRef number_of_types As Integer) As Integer
	''' <summary>
	''' handle is ByRef here, unlike in Td_Set_Parameters, so the native side receives the address
	''' of the handle variable.
	''' </summary>
	Public Declare Function Td_Get_Parameters Lib "tedia_DAQ01" (ByRef handle As Integer, ByVal parameter As Integer, ByRef numerical_result As Double, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef alphanumeric_input As String, ByRef type_of_result As Integer) As Integer
	Public Declare Function Td_Get_SingleAcquisition Lib "tedia_DAQ01" (ByVal handle As Integer, ByRef buffer As Integer, ByVal size_of_buffer As Integer) As Integer
	Public Declare Function Td_Get_State_Buffer_Data_Input Lib "tedia_DAQ01" (ByVal handle As Integer, ByRef state As Integer) As Integer
	''' <summary>
	''' The library writes the handle back through the ByRef argument, and Name passes the device
	''' name as a writable string.
	''' </summary>
	Public Declare Function Td_Init_Driver Lib "tedia_DAQ01" (ByRef handle As Integer, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef Name As String) As Integer
	Public Declare Function Td_Load_Counter Lib "tedia_DAQ01" (ByVal handle As Integer, ByVal source As Integer) As Integer
	Public Declare Function Td_Load_Counter_Status Lib "tedia_DAQ01" (ByVal handle As Integer) As Integer
	''' <summary>
	''' handle is ByRef here too, and buffer receives the data for index_of_page.
	''' </summary>
	Public Declare Function Td_Read_DevEE Lib "tedia_DAQ01" (ByRef handle As Integer, ByVal index_of_page As Integer, ByRef buffer As Integer) As Integer
	Public Declare Function Td_Save_Counter Lib "tedia_DAQ01" (ByVal handle As Integer) As Integer
	Public Declare Function Td_Save_Counter_Parameters Lib "tedia_DAQ01" (ByVal handle As Integer) As Integer
	Public Declare Function Td_Save_StartStop_Counter Lib "tedia_DAQ01" (ByVal handle As Integer) As Integer
	''' <summary>
	''' AO, DO and counter writes all share one shape: a start index, a buffer address and a count.
	''' </summary>
	Public Declare Function Td_Set_AO Lib "tedia_DAQ01" (ByVal handle As Integer, ByVal index_of_output As Integer, ByRef buffer As Integer, ByVal number_of_outputs As Integer) As Integer
	''' <summary>
	''' The library writes number_of_set back after reading from the buffer address.
	''' </summary>
	Public Declare Function Td_Set_Buffer_Data Lib "tedia_DAQ01" (ByVal handle As Integer, ByRef buffer As Integer, ByVal size_buffer As Integer, ByRef number_of_set As Integer) As Integer
	Public Declare Function Td_Set_Counter Lib "tedia_DAQ01" (ByVal handle As Integer, ByVal index_of_counter As Integer, ByRef buffer As Integer, ByVal number_of_counters As Integer) As Integer
	Public Declare Function Td_Set_Counter_Parameters Lib "tedia_DAQ01" (ByVal handle As Integer, ByVal index_of_counter As Integer, ByVal name_of_parameter As Integer, ByVal value As Integer) As Integer
	Public Declare Function Td_Set_DO Lib "tedia_DAQ01" (ByVal handle As Integer, ByVal index_of_output As Integer, ByRef buffer As Integer, ByVal number_of_outputs As Integer) As Integer
	''' <summary>
	''' numerical_input and type_of_input are passed by value, while permanency is ByRef, so the
	''' library can change it.
	''' </summary>
	Public Declare Function Td_Set_Parameters Lib "tedia_DAQ01" (ByVal handle As Integer, ByVal name_of_parameter As Integer, ByVal numerical_input As Double, <MarshalAs(UnmanagedType.VBByRefStr)> ByRef alphanumeric_input As String, ByVal type_of_input As Integer, ByRef permanency As Integer) As Integer
	''' <summary>
	''' The size comes back through the ByRef Integer.
	''' </summary>
	Public Declare Function Td_Size_DevEE Lib "tedia_DAQ01" (ByVal handle As Integer, ByRef size As Integer) As Integer
	Public Declare Function Td_Start_Acquisition Lib "tedia_DAQ01" (ByVal handle As Integer, ByVal p_mode As Integer) As Integer
	Public Declare Function Td_Start_Counter Lib "tedia_DAQ01" (ByVal handle As Integer, ByVal index_of_counter As Integer) As Integer
	Public Declare Function Td_Start_Generating Lib "tedia_DAQ01" (ByVal handle As Integer) As Integer
	Public Declare Function Td_Stop_Acquisition Lib "tedia_DAQ01" (ByVal handle As Integer) As Integer
	Public Declare Function Td_Stop_Counter Lib "tedia_DAQ01" (ByVal handle As Integer, ByVal index_of_counter As Integer) As Integer
	Public Declare Function Td_Stop_Generating Lib "tedia_DAQ01" (ByVal handle As Integer) As Integer
	''' <summary>
	''' This call takes no handle and no arguments.
	''' </summary>
	Public Declare Function Td_Visual_Administrate Lib "tedia_DAQ01" () As Integer
	Public Declare Function Td_Visual_Parameters Lib "tedia_DAQ01" (ByVal handle As Integer) As Integer
	''' <summary>
	''' timeout is passed by value, while status and result_IRQ are written back.
	''' </summary>
	Public Declare Function Td_Wait_For_IRQ Lib "tedia_DAQ01" (ByVal handle As Integer, ByVal timeout As Integer, ByRef status As Integer, ByRef result_IRQ As Integer) As Integer
	''' <summary>
	''' This is the write counterpart of Td_Read_DevEE, but here the handle is passed ByVal.
	''' </summary>
	Public Declare Function Td_Write_DevEE Lib "tedia_DAQ01" (ByVal handle As Integer, ByVal index_of_page As Integer, ByRef buffer As Integer) As Integer
	'*******************************************************************************
End Module
