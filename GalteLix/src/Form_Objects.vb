''' <summary>
''' Keeps one program-wide reference per form; every field starts as Nothing and any module can read
''' or replace it.
''' </summary>
Module Form_Objects
    Public Object_Region_Master As frm_Region_Master
    Public Object_Unit_Master As frm_Region_Unit_Master

    Public Object_Account_Information As frm_Account_Master
    Public Object_Country_Master As frm_Country_Master

    Public Object_Paramenter_Init As frm_Parameter_Initilization
    Public Object_State_Master As frm_State_Master
    Public Object_City_Master As frm_City_Master
    Public Object_Acc_Cash_Voucher As frm_Acc_Cash_Voucher
    ''' <summary>
    ''' This and the sale updation field share the cash voucher form type, so each holds its own
    ''' instance of that form.
    ''' </summary>
    Public Object_Acc_Journal_Voucher As frm_Acc_Cash_Voucher
    Public Object_Acc_Sale_Updation_Voucher As frm_Acc_Cash_Voucher
    Public Object_Search_Information As frm_Search_Information
End Module
