''' <summary>
''' The payroll names AssignmentDialog reads: the column names of the worker grid (Rrh.cod_...),
''' the permission column it checks and its message title. Their module is not in the source;
''' each holds its own name.
''' </summary>
Public Module Rrh
    Public Const cod_Trab As String = "cod_Trab"
    Public Const cod_Dto As String = "cod_Dto"
    Public Const cod_CCo As String = "cod_CCo"
    Public Const cod_Reg As String = "cod_Reg"
    Public Const cod_Loc As String = "cod_Loc"
    Public Const cg_Usuario As String = "cg_Usuario"
    Public Const MsgFacturacion As String = "MsgFacturacion"
End Module
