''' <summary>
''' Holds one program-wide field per helper class; each starts as Nothing, so it must be assigned
''' before any member is called.
''' </summary>
Module Class_Objects
    Public Object_Common_Function As Common_Function
    Public Object_Cls_Region_Master As cls_Region_Master
    Public Object_Cls_Unit_Master As cls_Unit_Master
    Public Object_Cls_Account_Master As cls_Account_Master
    Public Object_Cls_Country_Master As cls_Country_Master
    Public Object_Cls_State_Master As cls_State_Master
    Public Object_Cls_City_Master As cls_City_Master
End Module
