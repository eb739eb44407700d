Namespace Cylaza.Mediware.CAS.Domain
    ''' <summary>
    ''' One bill counter's parameter row as btnSave_Click fills it. Bc_Code picks the row, Cn_Code
    ''' the counter and Mh_Code the hospital; BlockRefund and CreditBillForRegPat are saved to
    ''' bcc_blrefundblckresultentry and bcc_blockcreditnonregpat.
    ''' </summary>
    Public Class BillingParamDto
        ''' <summary>
        ''' Only the WHERE key of the billcounter update; it is not among the columns written, so a
        ''' save cannot change a row's code.
        ''' </summary>
        Public Property Bc_Code As String
        Public Property Cn_Code As String
        ''' <summary>
        ''' Used as both mh_code and ho_code when saving, so the multi-hospital and hospital rows
        ''' written share this one code.
        ''' </summary>
        Public Property Mh_Code As String
        ''' <summary>
        ''' Written as given; the save test posts "CHILDREN'S WING" and expects "CHILDRENS WING"
        ''' stored, so the apostrophe is gone before the value reaches this property.
        ''' </summary>
        Public Property Bcc_Desc As String
        Public Property Bcc_Alias As String
        Public Property Bcc_Add1 As String
        Public Property Bcc_Add2 As String
        Public Property Bcc_Add3 As String
        Public Property Bcc_Add4 As String
        ''' <summary>
        ''' Written back with the rest, so changing it moves the bill counter to another outlet and,
        ''' through GetParamDetails's joins, to that outlet's hospital settings.
        ''' </summary>
        Public Property Ou_Code As String
        Public Property Mc_Code As String
        Public Property Bcc_Billform As String
        ''' <summary>
        ''' Integer settings are always written as numbers: an empty box saves 0, as
        ''' EmptyBoxes_SaveZeroAndNoStockDate expects for bcn_for and bcn_netdecround.
        ''' </summary>
        Public Property Bcn_For As Integer
        Public Property Bcn_Back As Integer
        Public Property Bcn_Advform As Integer
        Public Property Bcn_Advfor As Integer
        Public Property Bcn_Advbak As Integer
        Public Property Bcn_Preprint As String
        Public Property Bcc_Colorprint As String
        Public Property Bcc_Status As String
        Public Property Bcc_Refundrequest_Req As String
        Public Property Bcc_Samepttypebill As String
        Public Property Blc_Billno As String
        Public Property Bcc_Sep_Cashcollection As String
        Public Property Bcc_Cashtype As String
        Public Property Bcc_Opcredittype As String
        Public Property Bcc_Credittype As String
        Public Property Bcc_Ipcredittype As String
        Public Property Bcc_Complitype As String
        Public Property Bcc_Bilsep As String
        Public Property Bcn_Cash As Integer
        Public Property Bcn_Refcash As Integer
        Public Property Bcn_Credit As Integer
        Public Property Bcn_Refcredit As Integer
        Public Property Bcn_Compli As Integer
        Public Property Bcn_Refcompli As Integer
        Public Property Bcn_Inpat As Integer
        Public Property Bcn_Refinpat As Integer
        ''' <summary>
        ''' Nullable so that an empty start date saves NULL rather than a default date;
        ''' GetParamDetails then returns bcd_stockdate as DBNull.
        ''' </summary>
        Public Property Bcd_Stockdate As Date?
        Public Property Bcc_Iprate As String
        Public Property Bcn_Netdecround As Integer
        Public Property Bcn_Creditdecround As Integer
        Public Property Bcc_Inpat_Defpaymode As String
        Public Property Bcc_Nameedit As String
        Public Property Bcc_Diableallratefield As String
        Public Property Bcn_Item_Catg_Selection As String
        Public Property Outletwise_Items As String
        Public Property Scheme_Itemsonly As String
        Public Property Scheme_Procedurename As String
        Public Property Bcc_Acceptauthority As String
        Public Property Bcc_Acceptcategory As String
        Public Property Bcc_Reqselection As String
        Public Property Bcc_Outletwiseadvsettlement As String
        Public Property Bcc_Aliasentryinbilling As String
        Public Property Bcc_Ptnomust As String
        Public Property Bcc_Validinsurance_Check As String
        Public Property Bcc_Tokengen_Bill As String
        Public Property BlockRefund As String
        Public Property Bcc_Modifyrate_Billing As String
        Public Property CreditBillForRegPat As String
    End Class
End Namespace
