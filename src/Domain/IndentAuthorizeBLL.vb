Imports Cylaza.Sysatro.CAS.Core
Imports Npgsql

Namespace Cylaza.Sysatro.CAS.Domain
    ''' <summary>The indents of a store, their item lines, and the links of those items to quotations.</summary>
    Public Class IndentAuthorizeBLL
        ''' <summary>The store's indents from fromDate to toDate, of the medicine type unless it is empty, each with the
        ''' quotation number it is linked to (QU_NO, null while pending). The page passes 0 for level.</summary>
        Public Function PORequestMastData(ByVal store As String, ByVal fromDate As Date, ByVal toDate As Date, ByVal level As Integer, ByVal medicineType As String) As DataTable
            Return DataAccess.GetTable("SELECT i.inc_slno, i.in_no, i.ind_date, d.ouc_desc, i.ou_code, i.inn_orderforday, i.inc_mark, " &
                "u.username, m.mtc_desc AS meditype, i.inc_rerequest, i.us_code, " &
                "(SELECT max(l.qu_no) FROM quotation_link l WHERE l.inc_slno = i.inc_slno) AS qu_no, i.dac_desc " &
                "FROM indent i LEFT JOIN department d ON d.ou_code = i.ou_code LEFT JOIN app_user u ON u.us_code = i.us_code " &
                "LEFT JOIN medicine_type m ON m.mt_code = i.mt_code " &
                "WHERE i.st_code = @p0 AND i.ind_date BETWEEN @p1::date AND @p2::date AND (@p3 = '' OR i.mt_code = @p3) " &
                "ORDER BY i.ind_date, i.inc_slno", store, fromDate, toDate, medicineType)
        End Function

        ''' <summary>The item lines of the indent whose INC_SLNO is given, each with the quotation and supplier it is linked to.</summary>
        Public Function GetIndentPreparationDetailsForAuth(ByVal indent As String, ByVal itemCode As String, ByVal type As String) As DataTable
            Return DataAccess.GetTable("SELECT t.it_code AS itemcode, it.itc_name AS item, t.itn_slno, t.itn_strip, " &
                "(SELECT count(*) FROM indent_item c WHERE c.inc_slno = t.inc_slno) AS countnos, i.inc_mark, it.tx_code, " &
                "x.txn_mrpper, x.txn_purper, x.txc_freeqtytax, t.inn_qoh, t.itn_remaxlvl, t.itn_remedlvl, t.itn_reminlvl, " &
                "t.itn_reorderqty, t.inn_phqoh, t.inn_stqoh, l.qu_no, i.ind_date AS date, it.cmc_desc, it.mfc_desc, " &
                "t.inn_stqoh AS store_stk, t.inn_qoh AS loc_stock, t.quantity, t.free_qty, t.itn_prate, " &
                "t.quantity * t.itn_prate * (100 - t.inn_disper) / 100 AS actamt, t.inn_disper, t.saleqty, " &
                "s.suc_name AS supplier, l.su_code AS supcode, i.in_no, i.inc_slno " &
                "FROM indent_item t JOIN indent i ON i.inc_slno = t.inc_slno JOIN item it ON it.it_code = t.it_code " &
                "LEFT JOIN tax x ON x.tx_code = it.tx_code " &
                "LEFT JOIN LATERAL (SELECT qu_no, su_code FROM quotation_link WHERE itn_slno = t.itn_slno ORDER BY link_slno DESC LIMIT 1) l ON true " &
                "LEFT JOIN supplier s ON s.su_code = l.su_code " &
                "WHERE t.inc_slno::text = @p0 ORDER BY t.itn_slno", indent)
        End Function

        ''' <summary>The supplier of the item's last quotation (su_code, suc_name, it_code); no row when it has none.</summary>
        Public Function GetLastQtnforAutognrt(ByVal itemCode As String) As DataTable
            Return DataAccess.GetTable("SELECT l.su_code, s.suc_name, l.it_code FROM quotation_link l " &
                "JOIN supplier s ON s.su_code = l.su_code WHERE l.it_code = @p0 ORDER BY l.link_slno DESC LIMIT 1", itemCode)
        End Function

        ''' <summary>Saves every link in one transaction; True when saved. A linked indent is then processed.</summary>
        Public Function SaveQuotationLinkingHospitalData(ByVal links As List(Of StoreQuotationLinking)) As Boolean
            Using conn As NpgsqlConnection = DataAccess.Connect(), tran As NpgsqlTransaction = conn.BeginTransaction()
                For Each link As StoreQuotationLinking In links
                    DataAccess.Command(conn, "INSERT INTO quotation_link (inc_slno, in_no, itn_slno, it_code, qu_no, su_code, " &
                        "ho_code, st_code, or_date, ind_date, inn_rate, pdn_rate, order_qty, inn_qty, orn_manual, orn_free, dis_per, " &
                        "itn_qoh, orn_qoh, pha_stock, itn_remaxlvl, itn_remedlvl, itn_reminlvl, itn_reorderqty) VALUES " &
                        "(@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8::date, @p9::date, @p10, @p11, @p12, @p13, @p14, @p15, @p16, " &
                        "@p17, @p18, @p19, @p20, @p21, @p22, @p23)",
                        link.INC_SLNO, link.IN_NO, link.ITN_SLNO, link.IT_CODE, link.QU_NO, link.SU_CODE,
                        link.ORC_MHCODE, link.StCode, link.OR_DATE, link.IndDate, link.INN_RATE, link.PDN_RATE, link.OrderQty,
                        link.InnQty, link.ORN_MANUAL, link.ORNfree, link.DisPer, link.ITN_QOH, link.ORN_QOH, link.PHA_STOCK,
                        link.ITN_REMAXLVL, link.ITN_REMEDLVL, link.ITN_REMINLVL, link.ITN_REORDERQTY).ExecuteNonQuery()
                Next
                tran.Commit()
            End Using
            Return links.Count > 0
        End Function
    End Class
End Namespace
