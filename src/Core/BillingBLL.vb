Imports Npgsql
Imports Cylaza.Mediware.CAS.Domain
Imports Cylaza.Mediware.CAS.SqlDataLayer

Namespace Cylaza.Mediware.CAS.Core
    ''' <summary>
    ''' The billing parameter page's reads and its save, against the PostgreSQL tables of
    ''' db/schema.sql. Every value goes to the SQL as a parameter.
    ''' </summary>
    Public Class BillingBLL
        ''' <summary>
        ''' Read for its ConnectionString on every query and save, so each call opens its own
        ''' connection with the "CAS" connection string as it stands at that moment.
        ''' </summary>
        Private _appSetting As New AppSettings

        Public Function GetPattypeNameAndCode() As DataTable
            Return GetTable("SELECT pt_code, ptc_desc FROM pattype ORDER BY ptc_desc")
        End Function

        ''' <summary>The bill counters of the hospital's outlets, with their outlet's code.</summary>
        Public Function GetBillCounterNameAndCode(ByVal hoCode As String) As DataTable
            ' The join keeps only bill counters whose outlet belongs to hoCode, and the rows carry
            ' ou_code rather than bc_code, so a chosen outlet is turned into its bill counter with
            ' GetBCCode.
            Return GetTable("SELECT b.bcc_desc, b.ou_code FROM billcounter b JOIN outlet o ON o.ou_code = b.ou_code WHERE o.ho_code = @p0 ORDER BY b.bcc_desc", hoCode)
        End Function

        ''' <summary>
        ''' Only counters of cnc_type 'O' are listed here and only 'I' in the next query, so a
        ''' counter of any other type appears in neither list.
        ''' </summary>
        Public Function GetOpCounterNameAndCode() As DataTable
            Return GetTable("SELECT cn_code, cnc_desc FROM counter WHERE cnc_type = 'O' ORDER BY cnc_desc")
        End Function

        Public Function GetIpCounterNameAndCode() As DataTable
            Return GetTable("SELECT cn_code, cnc_desc FROM counter WHERE cnc_type = 'I' ORDER BY cnc_desc")
        End Function

        ''' <summary>
        ''' Zero rows when the outlet has no bill counter, as for outlet T1x in the tests; nothing
        ''' here limits the result to one row.
        ''' </summary>
        Public Function GetBCCode(ByVal outletCode As String) As DataTable
            Return GetTable("SELECT bc_code FROM billcounter WHERE ou_code = @p0", outletCode)
        End Function

        ''' <summary>
        ''' The bill counter's row with its outlet's and item category's descriptions and the
        ''' multi-hospital and hospital settings of the outlet's hospital.
        ''' </summary>
        Public Function GetParamDetails(ByVal bcCode As String) As DataTable
            ' LEFT JOINs keep the bill counter row even when its outlet, item category or hospital
            ' rows are absent, leaving their columns DBNull; an unknown bcCode gives an empty
            ' table. The multi-hospital row is found through the outlet's ho_code, the same code
            ' that picks the hospital row.
            Return GetTable("SELECT b.*, o.ouc_desc, m.mcc_desc, mh.*, h.* FROM billcounter b" &
                " LEFT JOIN outlet o ON o.ou_code = b.ou_code LEFT JOIN itemcategory m ON m.mc_code = b.mc_code" &
                " LEFT JOIN multihospital mh ON mh.mh_code = o.ho_code LEFT JOIN hospital h ON h.ho_code = o.ho_code" &
                " WHERE b.bc_code = @p0", bcCode)
        End Function

        Public Function GetCounterDetails(ByVal cnCode As String) As DataTable
            Return GetTable("SELECT bcc_partialpay_opcounter, bcc_partialpay_ipcounter FROM counter WHERE cn_code = @p0", cnCode)
        End Function

        ''' <summary>
        ''' Writes the parameter row (Bc_Code), the multi-hospital and hospital rows (Mh_Code) and
        ''' the counter row (Cn_Code) in one transaction. With no parameter row of that Bc_Code
        ''' nothing is written and the result is False.
        ''' </summary>
        Public Function SaveBillingParameter(ByVal param As BillingParamDto, ByVal multiHospital As MultiHospitalDto, ByVal hospital As HospitalDto, ByVal counter As BlCounterDto) As Boolean
            Using con As New NpgsqlConnection(_appSetting.ConnectionString)
                ' BeginTransaction needs an open connection, so Open comes first.
                con.Open()
                ' All four updates run on this transaction; if one throws, the Using blocks
                ' dispose it uncommitted and Npgsql rolls back whatever the earlier updates wrote.
                Using tran As NpgsqlTransaction = con.BeginTransaction()
                    ' Update returns the number of rows it changed, and zero means no billcounter
                    ' row has param.Bc_Code. Each key is both a column name and its parameter
                    ' name, so a new setting is saved by adding its column and value here.
                    If Update(tran, "billcounter", "bc_code", param.Bc_Code, New Dictionary(Of String, Object) From {
                {"bcc_desc", param.Bcc_Desc},
                {"bcc_alias", param.Bcc_Alias},
                {"bcc_add1", param.Bcc_Add1},
                {"bcc_add2", param.Bcc_Add2},
                {"bcc_add3", param.Bcc_Add3},
                {"bcc_add4", param.Bcc_Add4},
                {"ou_code", param.Ou_Code},
                {"mc_code", param.Mc_Code},
                {"bcc_billform", param.Bcc_Billform},
                {"bcn_for", param.Bcn_For},
                {"bcn_back", param.Bcn_Back},
                {"bcn_advform", param.Bcn_Advform},
                {"bcn_advfor", param.Bcn_Advfor},
                {"bcn_advbak", param.Bcn_Advbak},
                {"bcn_preprint", param.Bcn_Preprint},
                {"bcc_colorprint", param.Bcc_Colorprint},
                {"bcc_status", param.Bcc_Status},
                {"bcc_refundrequest_req", param.Bcc_Refundrequest_Req},
                {"bcc_samepttypebill", param.Bcc_Samepttypebill},
                {"blc_billno", param.Blc_Billno},
                {"bcc_sep_cashcollection", param.Bcc_Sep_Cashcollection},
                {"bcc_cashtype", param.Bcc_Cashtype},
                {"bcc_opcredittype", param.Bcc_Opcredittype},
                {"bcc_credittype", param.Bcc_Credittype},
                {"bcc_ipcredittype", param.Bcc_Ipcredittype},
                {"bcc_complitype", param.Bcc_Complitype},
                {"bcc_bilsep", param.Bcc_Bilsep},
                {"bcn_cash", param.Bcn_Cash},
                {"bcn_refcash", param.Bcn_Refcash},
                {"bcn_credit", param.Bcn_Credit},
                {"bcn_refcredit", param.Bcn_Refcredit},
                {"bcn_compli", param.Bcn_Compli},
                {"bcn_refcompli", param.Bcn_Refcompli},
                {"bcn_inpat", param.Bcn_Inpat},
                {"bcn_refinpat", param.Bcn_Refinpat},
                {"bcd_stockdate", param.Bcd_Stockdate},
                {"bcc_iprate", param.Bcc_Iprate},
                {"bcn_netdecround", param.Bcn_Netdecround},
                {"bcn_creditdecround", param.Bcn_Creditdecround},
                {"bcc_inpat_defpaymode", param.Bcc_Inpat_Defpaymode},
                {"bcc_nameedit", param.Bcc_Nameedit},
                {"bcc_diableallratefield", param.Bcc_Diableallratefield},
                {"bcn_item_catg_selection", param.Bcn_Item_Catg_Selection},
                {"outletwise_items", param.Outletwise_Items},
                {"scheme_itemsonly", param.Scheme_Itemsonly},
                {"scheme_procedurename", param.Scheme_Procedurename},
                {"bcc_acceptauthority", param.Bcc_Acceptauthority},
                {"bcc_acceptcategory", param.Bcc_Acceptcategory},
                {"bcc_reqselection", param.Bcc_Reqselection},
                {"bcc_outletwiseadvsettlement", param.Bcc_Outletwiseadvsettlement},
                {"bcc_aliasentryinbilling", param.Bcc_Aliasentryinbilling},
                {"bcc_ptnomust", param.Bcc_Ptnomust},
                {"bcc_validinsurance_check", param.Bcc_Validinsurance_Check},
                {"bcc_tokengen_bill", param.Bcc_Tokengen_Bill},
                {"bcc_blrefundblckresultentry", param.BlockRefund},
                {"bcc_modifyrate_billing", param.Bcc_Modifyrate_Billing},
                {"bcc_blockcreditnonregpat", param.CreditBillForRegPat}}) = 0 Then
                        ' Returning here skips the commit; nothing else has been written yet, so
                        ' the multi-hospital, hospital and counter rows stay as they were, as
                        ' SaveWithoutParameterRow_WritesNothing checks.
                        Return False
                    End If
                    ' The counts of this and the next two updates are not checked: a missing row
                    ' updates nothing, yet the save still commits and returns True.
                    Update(tran, "multihospital", "mh_code", param.Mh_Code, New Dictionary(Of String, Object) From {
                {"mhc_printlonglogo", multiHospital.Mhc_Printlonglogo},
                {"laboutlet", multiHospital.Laboutlet},
                {"radoutlet", multiHospital.Radoutlet},
                {"mhc_retassamebilltype", multiHospital.Mhc_Retassamebilltype},
                {"mhc_blpartialpay", multiHospital.Mhc_Blpartialpay},
                {"mhc_billingprocroom", multiHospital.Mhc_Billingprocroom}})
                    ' Keyed by ho_code with param.Mh_Code, which matches the row while the
                    ' hospital and multi-hospital codes are equal, as GetParamDetails's joins also
                    ' take them to be.
                    Update(tran, "hospital", "ho_code", param.Mh_Code, New Dictionary(Of String, Object) From {
                {"hoc_nonptdefault_ptcode", hospital.Hoc_Nonptdefault_Ptcode},
                {"hoc_hmsweblinkpath", hospital.Hoc_Hmsweblinkpath},
                {"hoc_cinnumber", hospital.Hoc_Cinnumber},
                {"hoc_autopackagebillapproval", hospital.Hoc_Autopackagebillapproval}})
                    Update(tran, "counter", "cn_code", param.Cn_Code, New Dictionary(Of String, Object) From {
                {"bcc_partialpay_opcounter", counter.Bcc_Partialpay_Opcounter},
                {"bcc_partialpay_ipcounter", counter.Bcc_Partialpay_Ipcounter}})
                    ' Committed only after all four updates ran, so True means the billcounter row
                    ' was written together with the rest.
                    tran.Commit()
                    Return True
                End Using
            End Using
        End Function

        Private Function Update(ByVal tran As NpgsqlTransaction, ByVal table As String, ByVal keyColumn As String, ByVal key As Object, ByVal values As Dictionary(Of String, Object)) As Integer
            Dim sql As String = "UPDATE " & table & " SET " & String.Join(", ", values.Keys.Select(Function(column) column & " = @" & column)) & " WHERE " & keyColumn & " = @key"
            Using cmd As New NpgsqlCommand(sql, tran.Connection, tran)
                For Each pair As KeyValuePair(Of String, Object) In values
                    ' A value left Nothing, such as an unset string property or Bcd_Stockdate
                    ' without a value, goes as DBNull and stores NULL; Integer properties arrive
                    ' as boxed numbers and are never null.
                    cmd.Parameters.AddWithValue(pair.Key, If(pair.Value, DBNull.Value))
                Next
                ' The key's parameter is named "key", which no column in this class's dictionaries
                ' uses, so it cannot clash with a SET parameter.
                cmd.Parameters.AddWithValue("key", If(key, DBNull.Value))
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Private Function GetTable(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
            Dim table As New DataTable
            Using con As New NpgsqlConnection(_appSetting.ConnectionString), cmd As New NpgsqlCommand(sql, con), adapter As New NpgsqlDataAdapter(cmd)
                For i As Integer = 0 To values.Length - 1
                    cmd.Parameters.AddWithValue("p" & i, If(values(i), DBNull.Value))
                Next
                ' Fill opens the closed connection itself and closes it afterwards, so no explicit
                ' Open is needed.
                adapter.Fill(table)
            End Using
            Return table
        End Function
    End Class
End Namespace
