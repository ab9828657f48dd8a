' Defines numeric codes for the driver's set/get parameters, buffer-state selectors, device
' information queries, device name fields and counter settings, all as Short constants with no
' code acting on them. Short widens implicitly to Integer, so these values can be passed directly
' to the Integer code arguments declared in tedia_daq01h, such as name_of_parameter. Codes are
' grouped in blocks that begin on round decimal values: &H64 is 100, &HC8 is 200 and &H7D1 is
' 2001. Numbers repeat across groups, with 0, 1 and 2 each used more than once, so a code has
' meaning only together with the call it is passed to.
Option Strict Off
Option Explicit On
''' <summary>
''' Module members are shared and need no instance, so any code in the project refers to these
''' constants by name alone.
''' </summary>
Module tedia_daq01_c
	'===============================================================================
	'                   TEDIA DAQ DRIVER FOR PART USB
	'                   ~~~~~~~~~~~~~~~~~~~~~~~~~~~~~
	'-------------------------------------------------------------------------------
	'                   tedia_daq01_c.bas
	'                   ~~~~~~~~~~~~~~~~~
	'   MODUL
	'               BASIC
	'-------------------------------------------------------------------------------

	'                 VERSION DESCRIPTION
	'--------------------------------------------------------------------------------
	'            File                      Version                        Date
	'--------------------------------------------------------------------------------
	'        tedia_daq01.c             2.93. 02.BETA.b             15. 8. 2005
	'--------------------------------------------------------------------------------
	'        tedia_daq01.h             2.93.b             ... ... ....
	'--------------------------------------------------------------------------------
	'        tedia_daq01_c.bas         2.93. 02.BETA.b             17. 8. 2005
	'--------------------------------------------------------------------------------
	'        tedia_daq01_w.h           2.93. 02.BETA.b             20. 8. 2005
	'--------------------------------------------------------------------------------
	'        tedia_daq01.bas           2.93.b             ... ... ....
	'--------------------------------------------------------------------------------

	'                 GLOBAL DEFINITIONS & STRUCTURES
	'-------------------------------------------------------------------------------

	'-------------- DEFINICE KONSTANT ----------------------------------------------

	'------------ SET GET RUTINES Parameter --------------------------------------------------
	'--- SPECIAL PARAMETER FOR DEVELOPMENT
	Public Const SETGET_CONFIG_SAVE_delays As Short = &H0
	''' <summary>
	''' The six frequency codes are consecutive, so frequency n is &amp;H8 + n; frequency 3 is
	''' &amp;H8 + 3 = &amp;HB.
	''' </summary>
	Public Const SETGET_decide_frequency_0 As Short = &H8 'Ready
	Public Const SETGET_decide_frequency_1 As Short = &H9 'Ready
	Public Const SETGET_decide_frequency_2 As Short = &HA 'Ready
	Public Const SETGET_decide_frequency_3 As Short = &HB 'Ready
	Public Const SETGET_decide_frequency_4 As Short = &HC 'Ready
	Public Const SETGET_decide_frequency_5 As Short = &HD 'Ready
	''' <summary>
	''' The support code &amp;HE is followed directly by the four digital codes &amp;HF to &amp;H12,
	''' so digital n is &amp;HF + n.
	''' </summary>
	Public Const SETGET_support_digital_input As Short = &HE
	Public Const SETGET_digital_0 As Short = &HF
	Public Const SETGET_digital_1 As Short = &H10
	Public Const SETGET_digital_2 As Short = &H11
	Public Const SETGET_digital_3 As Short = &H12
	''' <summary>
	''' &amp;H32 is decimal 50 and sits apart from the digital codes &amp;HF to &amp;H12. In the
	''' later groups, each INIT_SAVE code is exactly one below its group.
	''' </summary>
	Public Const SETGET_INIT_SAVE_digitals As Short = &H32
	''' <summary>
	''' Delay n is &amp;H46 + n, that is decimal 70 + n, which gives eight codes from 70 to 77 for
	''' delays 0 to 7.
	''' </summary>
	Public Const SETGET_delay_0 As Short = &H46
	Public Const SETGET_delay_1 As Short = &H47
	Public Const SETGET_delay_2 As Short = &H48
	Public Const SETGET_delay_3 As Short = &H49
	Public Const SETGET_delay_4 As Short = &H4A
	Public Const SETGET_delay_5 As Short = &H4B
	Public Const SETGET_delay_6 As Short = &H4C
	Public Const SETGET_delay_7 As Short = &H4D

	''' <summary>
	''' &amp;H64 is decimal 100, and references 0 to 3 follow at &amp;H65 to &amp;H68, so reference
	''' n is &amp;H65 + n.
	''' </summary>
	Public Const SETGET_INIT_SAVE_AO_references As Short = &H64 'Ready
	Public Const SETGET_AO_reference_0 As Short = &H65 'Ready
	Public Const SETGET_AO_reference_1 As Short = &H66 'Ready
	Public Const SETGET_AO_reference_2 As Short = &H67 'Ready
	Public Const SETGET_AO_reference_3 As Short = &H68 'Ready

	''' <summary>
	''' The calibration block starts at &amp;H6E (decimal 110), and its five codes run from &amp;H6F
	''' to &amp;H73 without gaps.
	''' </summary>
	Public Const SETGET_INIT_SAVE_AI_calibration As Short = &H6E 'Ready
	Public Const SETGET_AI_offset_ADC0 As Short = &H6F
	Public Const SETGET_AI_range_ADC0 As Short = &H70
	Public Const SETGET_AI_offset_roughly As Short = &H71
	Public Const SETGET_AI_offset_softly As Short = &H72
	Public Const SET_AI_connect_ground As Short = &H73 'ReadyBeta
	''' <summary>
	''' Averaging follows the same pattern at &amp;H82 (decimal 130): the save code comes first and
	''' the value code is one above it at &amp;H83.
	''' </summary>
	Public Const SETGET_INIT_SAVE_average As Short = &H82 'Ready
	Public Const SETGET_average As Short = &H83 'Ready
	''' <summary>
	''' The AO block starts with the save code at &amp;H96 (decimal 150) and the enable code at
	''' &amp;H97, and output values 0 to 7 follow at &amp;H98 + n.
	''' </summary>
	Public Const SETGET_INIT_SAVE_AO As Short = &H96 'Ready
	Public Const SETGET_AO_allow As Short = &H97 'Ready
	Public Const SETGET_AO_0_value As Short = &H98 'Ready
	Public Const SETGET_AO_1_value As Short = &H99 'Ready
	Public Const SETGET_AO_2_value As Short = &H9A 'Ready
	Public Const SETGET_AO_3_value As Short = &H9B 'Ready
	Public Const SETGET_AO_4_value As Short = &H9C 'Ready
	Public Const SETGET_AO_5_value As Short = &H9D 'Ready
	Public Const SETGET_AO_6_value As Short = &H9E 'Ready
	Public Const SETGET_AO_7_value As Short = &H9F 'Ready
	''' <summary>
	''' Each range code is its value code plus &amp;H30, so the range for output n is &amp;HC8 + n;
	''' for output 5, &amp;H9D + &amp;H30 = &amp;HCD.
	''' </summary>
	Public Const SETGET_AO_0_range As Short = &HC8 'Ready
	Public Const SETGET_AO_1_range As Short = &HC9 'Ready
	Public Const SETGET_AO_2_range As Short = &HCA 'Ready
	Public Const SETGET_AO_3_range As Short = &HCB 'Ready
	Public Const SETGET_AO_4_range As Short = &HCC 'Ready
	Public Const SETGET_AO_5_range As Short = &HCD
	Public Const SETGET_AO_6_range As Short = &HCE
	Public Const SETGET_AO_7_range As Short = &HCF
	''' <summary>
	''' &amp;HFA is decimal 250, and the resolution-select code is one above it at &amp;HFB.
	''' </summary>
	Public Const SETGET_INIT_SAVE_AI_24or16bit As Short = &HFA 'ReadyBeta
	Public Const SETGET_AI_24bit As Short = &HFB 'ReadyBeta

	''' <summary>
	''' &amp;H104 is decimal 260. String n is &amp;H104 + n, so string 1 is &amp;H105.
	''' </summary>
	Public Const SETGET_Number_Of_Strings_Info As Short = &H104
	'Number of strings informations for Name of device, State of Dev, Slot, Serial
	Public Const SETGET_String1 As Short = &H105
	''' <summary>
	''' String16 is &amp;H104 + 16 = &amp;H114, so the two named ends span 16 codes, although the 14
	''' codes between them have no constants.
	''' </summary>
	Public Const SETGET_String16 As Short = &H114

	''' <summary>
	''' &amp;H15E is decimal 350 and forms a block of its own.
	''' </summary>
	Public Const SETGET_Language As Short = &H15E ' Language

	'------------ GET RUTINES CONFIGURATION --------------------------------------------------
	Public Const GET_Number_Of_Languages As Short = &H190 'Number of Languages
	''' <summary>
	''' Language names follow the count code at &amp;H190 (decimal 400), so name n is &amp;H190 + n,
	''' starting from &amp;H191 for the first.
	''' </summary>
	Public Const GET_LanguagesNameFirst As Short = &H191 'Name of first Language
	''' <summary>
	''' &amp;H19A - &amp;H191 = 9, so this range covers ten language-name codes.
	''' </summary>
	Public Const GET_LanguagesNameMax As Short = &H19A 'Name of last Language

	'------------ BUFER CONFIGURATION --------------------------------------------------
	Public Const GET_BUFFER_SW_FILLED As Short = &H0
	''' <summary>
	''' With SW_FILLED at 0, the three buffer selectors are 0, 1 and 2, the same numbers used by
	''' other groups in this module.
	''' </summary>
	Public Const GET_BUFFER_SW_FREE As Short = &H1
	Public Const GET_BUFFER_HW_FILLED As Short = &H2

	'------------ SET GET Information Parameters --------------------------------------------------
	Public Const INFO_TYPE_IRQTimer_max_frequency As Short = &H3E9
	''' <summary>
	''' In decimal, the information codes form blocks of one hundred per subsystem: the IRQ timer
	''' uses 1001 and 1002, counters start at 1201, digital inputs at 1301, AO at 1501, DO at 1701,
	''' scanning at 2001, generating at 2501, and the bus type is 9001.
	''' </summary>
	Public Const INFO_TYPE_IRQTimer_min_frequency As Short = &H3EA

	''' <summary>
	''' Within a block, offsets 01 to 04 hold the count, data resolution, function resolution and
	''' type, so &amp;H4B1 = 1201 through &amp;H4B4 = 1204.
	''' </summary>
	Public Const INFO_TYPE_CNT_number_of_counters As Short = &H4B1
	Public Const INFO_TYPE_CNT_data_resolution As Short = &H4B2
	Public Const INFO_TYPE_CNT_function_resolution As Short = &H4B3
	Public Const INFO_TYPE_CNT_type As Short = &H4B4


	''' <summary>
	''' Digital inputs use the same layout at 1301 to 1304, which is &amp;H515 to &amp;H518.
	''' </summary>
	Public Const INFO_TYPE_DI_number_of_ports As Short = &H515
	Public Const INFO_TYPE_DI_data_resolution As Short = &H516
	Public Const INFO_TYPE_DI_function_resolution As Short = &H517
	Public Const INFO_TYPE_DI_type As Short = &H518


	''' <summary>
	''' The basic four AO information codes are 1501 to 1504.
	''' </summary>
	Public Const INFO_TYPE_AO_number_of_outputs As Short = &H5DD
	Public Const INFO_TYPE_AO_data_resolution As Short = &H5DE
	Public Const INFO_TYPE_AO_function_resolution As Short = &H5DF
	Public Const INFO_TYPE_AO_type As Short = &H5E0
	''' <summary>
	''' The range count is at offset 10 (&amp;H5E6 = 1510). Range k then has its minimum at 1511 +
	''' 2k and its maximum at 1512 + 2k, so range 2 gives &amp;H5EB = 1515 and &amp;H5EC = 1516.
	''' </summary>
	Public Const INFO_TYPE_AO_number_of_ranges As Short = &H5E6
	Public Const INFO_TYPE_AO_minimum_of_range_0 As Short = &H5E7
	Public Const INFO_TYPE_AO_maximum_of_range_0 As Short = &H5E8
	Public Const INFO_TYPE_AO_minimum_of_range_1 As Short = &H5E9
	Public Const INFO_TYPE_AO_maximum_of_range_1 As Short = &H5EA
	Public Const INFO_TYPE_AO_minimum_of_range_2 As Short = &H5EB
	Public Const INFO_TYPE_AO_maximum_of_range_2 As Short = &H5EC
	Public Const INFO_TYPE_AO_minimum_of_range_3 As Short = &H5ED
	Public Const INFO_TYPE_AO_maximum_of_range_3 As Short = &H5EE

	''' <summary>
	''' Digital outputs use 1701 to 1704.
	''' </summary>
	Public Const INFO_TYPE_DO_number_of_ports As Short = &H6A5
	Public Const INFO_TYPE_DO_data_resolution As Short = &H6A6
	Public Const INFO_TYPE_DO_function_resolution As Short = &H6A7
	Public Const INFO_TYPE_DO_type As Short = &H6A8


	''' <summary>
	''' The scan-buffer frequency limits are 2001 and 2002, and the maximum channel count is at
	''' offset 10, 2010 (&amp;H7DA).
	''' </summary>
	Public Const INFO_TYPE_ScanBuffer_max_frequency As Short = &H7D1
	Public Const INFO_TYPE_ScanBuffer_min_frequency As Short = &H7D2
	Public Const INFO_TYPE_ScanBuffer_max_number_of_channel As Short = &H7DA

	''' <summary>
	''' Scan AI follows the AO layout from 2101: count through type at 2101 to 2104, range count at
	''' 2110, and range k minimum at 2111 + 2k. For example, the range 6 minimum is 2111 + 12 = 2123
	''' = &amp;H84B.
	''' </summary>
	Public Const INFO_TYPE_ScanAI_number_of_inputs As Short = &H835
	Public Const INFO_TYPE_ScanAI_data_resolution As Short = &H836
	Public Const INFO_TYPE_ScanAI_function_resolution As Short = &H837
	Public Const INFO_TYPE_ScanAI_type As Short = &H838
	Public Const INFO_TYPE_ScanAI_number_of_ranges As Short = &H83E
	Public Const INFO_TYPE_ScanAI_minimum_of_range_0 As Short = &H83F
	Public Const INFO_TYPE_ScanAI_maximum_of_range_0 As Short = &H840
	Public Const INFO_TYPE_ScanAI_minimum_of_range_1 As Short = &H841
	Public Const INFO_TYPE_ScanAI_maximum_of_range_1 As Short = &H842
	Public Const INFO_TYPE_ScanAI_minimum_of_range_2 As Short = &H843
	Public Const INFO_TYPE_ScanAI_maximum_of_range_2 As Short = &H844
	Public Const INFO_TYPE_ScanAI_minimum_of_range_3 As Short = &H845
	Public Const INFO_TYPE_ScanAI_maximum_of_range_3 As Short = &H846
	Public Const INFO_TYPE_ScanAI_minimum_of_range_4 As Short = &H847
	Public Const INFO_TYPE_ScanAI_maximum_of_range_4 As Short = &H848
	Public Const INFO_TYPE_ScanAI_minimum_of_range_5 As Short = &H849
	Public Const INFO_TYPE_ScanAI_maximum_of_range_5 As Short = &H84A
	Public Const INFO_TYPE_ScanAI_minimum_of_range_6 As Short = &H84B
	Public Const INFO_TYPE_ScanAI_maximum_of_range_6 As Short = &H84C

	''' <summary>
	''' Scan counters use 2201 to 2204, and scan digital inputs below use 2301 to 2304.
	''' </summary>
	Public Const INFO_TYPE_ScanCNT_number_of_counters As Short = &H899
	Public Const INFO_TYPE_ScanCNT_data_resolution As Short = &H89A
	Public Const INFO_TYPE_ScanCNT_function_resolution As Short = &H89B
	Public Const INFO_TYPE_ScanCNT_type As Short = &H89C

	Public Const INFO_TYPE_ScanDI_number_of_ports As Short = &H8FD
	Public Const INFO_TYPE_ScanDI_data_resolution As Short = &H8FE
	Public Const INFO_TYPE_ScanDI_function_resolution As Short = &H8FF
	Public Const INFO_TYPE_ScanDI_type As Short = &H900

	''' <summary>
	''' Generating-buffer codes run from 2501 to 2506 without gaps, and the maximum channel count is
	''' at 2510 (&amp;H9CE), the same offset of 10 as the scan buffer.
	''' </summary>
	Public Const INFO_TYPE_GenerBuffer_max_frequency As Short = &H9C5
	Public Const INFO_TYPE_GenerBuffer_min_frequency As Short = &H9C6
	Public Const INFO_TYPE_GenerBuffer_max_DAC_frequency As Short = &H9C7
	Public Const INFO_TYPE_GenerBuffer_min_DAC_frequency As Short = &H9C8
	Public Const INFO_TYPE_GenerBuffer_DAC_depth As Short = &H9C9
	Public Const INFO_TYPE_GenerBuffer_cycling_mode As Short = &H9CA
	Public Const INFO_TYPE_GenerBuffer_max_number_of_channel As Short = &H9CE

	''' <summary>
	''' GenerAO starts at 2601 (&amp;HA29), but its range count is at 2605, directly after type,
	''' rather than at offset 10. Range k minimum is therefore 2606 + 2k, and the range 5 maximum is
	''' 2607 + 10 = 2617 = &amp;HA39.
	''' </summary>
	Public Const INFO_TYPE_GenerAO_number_of_outputs As Short = &HA29
	Public Const INFO_TYPE_GenerAO_data_resolution As Short = &HA2A
	Public Const INFO_TYPE_GenerAO_function_resolution As Short = &HA2B
	Public Const INFO_TYPE_GenerAO_type As Short = &HA2C
	Public Const INFO_TYPE_GenerAO_number_of_ranges As Short = &HA2D
	Public Const INFO_TYPE_GenerAO_minimum_of_range_0 As Short = &HA2E
	Public Const INFO_TYPE_GenerAO_maximum_of_range_0 As Short = &HA2F
	Public Const INFO_TYPE_GenerAO_minimum_of_range_1 As Short = &HA30
	Public Const INFO_TYPE_GenerAO_maximum_of_range_1 As Short = &HA31
	Public Const INFO_TYPE_GenerAO_minimum_of_range_2 As Short = &HA32
	Public Const INFO_TYPE_GenerAO_maximum_of_range_2 As Short = &HA33
	Public Const INFO_TYPE_GenerAO_minimum_of_range_3 As Short = &HA34
	Public Const INFO_TYPE_GenerAO_maximum_of_range_3 As Short = &HA35
	Public Const INFO_TYPE_GenerAO_minimum_of_range_4 As Short = &HA36
	Public Const INFO_TYPE_GenerAO_maximum_of_range_4 As Short = &HA37
	Public Const INFO_TYPE_GenerAO_minimum_of_range_5 As Short = &HA38
	Public Const INFO_TYPE_GenerAO_maximum_of_range_5 As Short = &HA39

	''' <summary>
	''' &amp;H2329 is decimal 9001, outside all the subsystem blocks.
	''' </summary>
	Public Const INFO_TYPE_bus_type As Short = &H2329

	''' <summary>
	''' Name fields are numbered from 1, not 0, in the order type name, state, slot, serial.
	''' </summary>
	Public Const INFO_NAME_type_name As Short = 1
	Public Const INFO_NAME_state As Short = 2
	Public Const INFO_NAME_slot As Short = 3
	Public Const INFO_NAME_serial As Short = 4

	'////////////// parameters countrs
	Public Const SET_CNT_CMP0_value As Short = 1 ' Set value for register CMP0 -> comparer value
	''' <summary>
	''' Compare-register settings come in pairs with CMP0 odd and CMP1 even, so each CMP1 code is
	''' its CMP0 code plus 1: value 1/2, allow 3/4, clear 5/6, route 7/8.
	''' </summary>
	Public Const SET_CNT_CMP1_value As Short = 2 ' Set value for register CMP1 -> comparer value
	Public Const SET_CNT_CMP0_signal_allow As Short = 3
	Public Const SET_CNT_CMP1_signal_allow As Short = 4
	Public Const SET_CNT_CMP0_signal_clear As Short = 5
	Public Const SET_CNT_CMP1_signal_clear As Short = 6
	Public Const SET_CNT_CMP0_signal_route_inte_rtdo As Short = 7
	Public Const SET_CNT_CMP1_signal_route_inte_rtdo As Short = 8
	''' <summary>
	''' Codes 9 to 15 are general counter settings that continue directly after the paired block.
	''' </summary>
	Public Const SET_CNT_allow_extern_reset As Short = 9 ' Allow/Zakaz External RESET
	Public Const SET_CNT_range As Short = 10 ' Setr range of text cuny
	Public Const SET_CNT_CWReg As Short = 11
	Public Const SET_CNT_XSTREn As Short = 12
	Public Const SET_CNT_XSTR_clear As Short = 13
	Public Const SET_CNT_SlpReg_config As Short = 14
	Public Const SET_CNT_owerflow_clear As Short = 15 ' clear owerflow

	''' <summary>
	''' Readback codes restart at 1 and overlap the setting codes above. For example, 1 names the
	''' CMP0 value when setting but the CMP0 signal when reading.
	''' </summary>
	Public Const GET_CNT_CMP0_signal As Short = 1 ' Zeme  Comparator CMP0
	Public Const GET_CNT_CMP1_signal As Short = 2 ' Zeme  Comparator CMP1
	Public Const GET_CNT_status As Short = 3 ' Zeme
	Public Const GET_XSTR_status As Short = 4 ' Zeme
	Public Const GET_CNT_TIM_value As Short = 5 ' Zeme aktualni hodnotu citace 0,1,2
	Public Const GET_CNT_overflow As Short = 6 ' Zeme overflow 0,1 (true/false)

End Module
