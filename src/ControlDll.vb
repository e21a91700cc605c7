Imports System.Text
''' <summary>
''' The entry points of the gauge-control DLL that Form1's title names. Every call takes the
''' controller index first and returns 0 on success, or the DLL's error code.
''' </summary>
Module ControlDll

    ''' <summary>
    ''' Port is a Short, so only ports up to 32767 can be passed; Form1Tests expects 40000 to be
    ''' refused with "Wrong TCP-Port". Host goes out as an ANSI string, the default for a Declare
    ''' with no character-set modifier.
    ''' </summary>
    Declare Function Control_Init Lib "DRALARA_ComGage_Control.DLL" (ByVal Index As Short, ByVal Host As String, ByVal Port As Short) As Short
    Declare Function Control_DeInit Lib "DRALARA_ComGage_Control.DLL" (ByVal Index As Short) As Short

    ''' <summary>
    ''' The live measured value comes back as a Double through the ByRef pointer, while the limits
    ''' and masters below use a 4-byte Single, which keeps about seven significant digits.
    ''' </summary>
    Declare Function Control_GetActCharValue Lib "DRALARA_ComGage_Control.DLL" (ByVal Index As Short, ByVal CharNo As Short, ByRef Value As Double) As Short
    Declare Function Control_Get_Nominal Lib "DRALARA_ComGage_Control.DLL" (ByVal Index As Short, ByVal CharNo As Short, ByRef Value As Single) As Short
    Declare Function Control_Get_USL Lib "DRALARA_ComGage_Control.DLL" (ByVal Index As Short, ByVal CharNo As Short, ByRef Value As Single) As Short
    Declare Function Control_Get_UCL Lib "DRALARA_ComGage_Control.DLL" (ByVal Index As Short, ByVal CharNo As Short, ByRef Value As Single) As Short
    Declare Function Control_Get_LCL Lib "DRALARA_ComGage_Control.DLL" (ByVal Index As Short, ByVal CharNo As Short, ByRef Value As Single) As Short
    Declare Function Control_Get_LSL Lib "DRALARA_ComGage_Control.DLL" (ByVal Index As Short, ByVal CharNo As Short, ByRef Value As Single) As Short
    Declare Function Control_Get_Master1 Lib "DRALARA_ComGage_Control.DLL" (ByVal Index As Short, ByVal CharNo As Short, ByRef Value As Single) As Short
    Declare Function Control_Get_Master2 Lib "DRALARA_ComGage_Control.DLL" (ByVal Index As Short, ByVal CharNo As Short, ByRef Value As Single) As Short
    ''' <summary>
    ''' A StringBuilder passed ByVal is marshalled as a writable buffer that the DLL fills in place.
    ''' No length goes with it, so the caller must give it enough capacity for the longest text the
    ''' DLL may return.
    ''' </summary>
    Declare Function Control_Get_CharUnit Lib "DRALARA_ComGage_Control.DLL" (ByVal Index As Short, ByVal CharNo As Short, ByVal Text As StringBuilder) As Short
    Declare Function Control_Get_CharName Lib "DRALARA_ComGage_Control.DLL" (ByVal Index As Short, ByVal CharNo As Short, ByVal Text As StringBuilder) As Short
    ''' <summary>
    ''' Registers are addressed by RegisterNo rather than CharNo and hold Doubles; Form1Tests writes
    ''' 12.5 to register 1 and expects it shown back.
    ''' </summary>
    Declare Function Control_GetRegister Lib "DRALARA_ComGage_Control.DLL" (ByVal Index As Short, ByVal RegisterNo As Short, ByRef Value As Double) As Short
    ''' <summary>
    ''' DataSet and SubIndex together address one text, returned through the same caller-sized
    ''' buffer as the characteristic texts.
    ''' </summary>
    Declare Function Control_Read_RIDataSet Lib "DRALARA_ComGage_Control.DLL" (ByVal Index As Short, ByVal DataSet As Short, ByVal SubIndex As Short, ByVal Text As StringBuilder) As Short
    Declare Function Control_Get_ActTestOrder Lib "DRALARA_ComGage_Control.DLL" (ByVal Index As Short, ByVal Text As StringBuilder) As Short
    Declare Function Control_Get_ActTestScheme Lib "DRALARA_ComGage_Control.DLL" (ByVal Index As Short, ByVal Text As StringBuilder) As Short
    Declare Function Control_Get_ActTestStep Lib "DRALARA_ComGage_Control.DLL" (ByVal Index As Short, ByVal Text As StringBuilder) As Short
    ''' <summary>
    ''' CharNo is ByRef here, so one call yields the characteristic together with its triggered
    ''' value. Form1Tests expects each pair listed once, in the order triggered.
    ''' </summary>
    Declare Function Control_Get_GTrigVal Lib "DRALARA_ComGage_Control.DLL" (ByVal Index As Short, ByRef CharNo As Short, ByRef Value As Double) As Short

    ''' <summary>
    ''' The setters pass everything by value, so only the return code flows back.
    ''' </summary>
    Declare Function Control_SetRegister Lib "DRALARA_ComGage_Control.DLL" (ByVal Index As Short, ByVal RegisterNo As Short, ByVal Value As Double) As Short
    ''' <summary>
    ''' A ByVal String goes out read-only, unlike the StringBuilder buffers that the getters fill.
    ''' </summary>
    Declare Function Control_ChangeTestOrder Lib "DRALARA_ComGage_Control.DLL" (ByVal Index As Short, ByVal Text As String) As Short
    ''' <summary>
    ''' Limits are narrowed to Single on the way in, matching the getters.
    ''' </summary>
    Declare Function Control_Set_Nominal Lib "DRALARA_ComGage_Control.DLL" (ByVal Index As Short, ByVal CharNo As Short, ByVal Value As Single) As Short
    Declare Function Control_Set_USL Lib "DRALARA_ComGage_Control.DLL" (ByVal Index As Short, ByVal CharNo As Short, ByVal Value As Single) As Short
    Declare Function Control_Set_UCL Lib "DRALARA_ComGage_Control.DLL" (ByVal Index As Short, ByVal CharNo As Short, ByVal Value As Single) As Short
    Declare Function Control_Set_LCL Lib "DRALARA_ComGage_Control.DLL" (ByVal Index As Short, ByVal CharNo As Short, ByVal Value As Single) As Short
    Declare Function Control_Set_LSL Lib "DRALARA_ComGage_Control.DLL" (ByVal Index As Short, ByVal CharNo As Short, ByVal Value As Single) As Short
    Declare Function Control_Set_Master1 Lib "DRALARA_ComGage_Control.DLL" (ByVal Index As Short, ByVal CharNo As Short, ByVal Value As Single) As Short
    Declare Function Control_Set_Master2 Lib "DRALARA_ComGage_Control.DLL" (ByVal Index As Short, ByVal CharNo As Short, ByVal Value As Single) As Short
    Declare Function Control_Set_CharUnit Lib "DRALARA_ComGage_Control.DLL" (ByVal Index As Short, ByVal CharNo As Short, ByVal Text As String) As Short
    Declare Function Control_Set_RIDataSet Lib "DRALARA_ComGage_Control.DLL" (ByVal Index As Short, ByVal DataSet As Short, ByVal SubIndex As Short, ByVal Text As String) As Short

End Module
