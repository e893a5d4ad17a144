Imports System.Web
Imports Cylaza.Sysatro.CAS.Core
Imports Npgsql

Namespace Cylaza.Sysatro.CAS.Domain
    ''' <summary>The pharmacy store's hospital settings and its quotations.</summary>
    Public Class PharmacyStoreBLL
        ''' <summary>The decimal settings (HON_DECIMAL, HON_INVENTORYDECIMAL) of the signed-in hospital, Session("HoCode").</summary>
        Public Function GetInventorySettingsForHospital() As DataTable
            ' The hospital code comes from the current HTTP session, so this needs a request with
            ' session state. Convert.ToString turns a missing session entry into an empty string,
            ' and then no hospital row matches and an empty table comes back.
            Return DataAccess.GetTable("SELECT hon_decimal, hon_inventorydecimal FROM hospital WHERE ho_code = @p0",
                Convert.ToString(HttpContext.Current.Session("HoCode")))
        End Function

        ''' <summary>Saves the quotation and its lines in one transaction; returns it with its new QuoSlNo and QuNo.</summary>
        Public Function SaveQuotation(ByVal quotation As StoreQuotationDTO) As StoreQuotationDTO
            ' The connection and transaction close together at End Using. An Npgsql transaction
            ' disposed without Commit is rolled back, so an exception in any insert leaves neither
            ' the header nor any line stored.
            Using conn As NpgsqlConnection = DataAccess.Connect(), tran As NpgsqlTransaction = conn.BeginTransaction()
                ' RETURNING hands back the serial number and quotation number produced by this
                ' insert, so the DTO learns them in the same round trip.
                Using reader As NpgsqlDataReader = DataAccess.Command(conn, "INSERT INTO quotation (quo_date, quo_expiry, quo_type, " &
                        "su_code, us_code, ho_code, st_code, total_amount) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7) " &
                        "RETURNING quo_slno, qu_no", quotation.Quodate, quotation.QuoExpiryDate, quotation.QuoType, quotation.SuCode,
                        quotation.UserCode, quotation.MhCode, quotation.StCode, quotation.TotalAmount).ExecuteReader()
                    ' Exactly one row is expected. The reader must be closed, at the end of its
                    ' Using, before the same connection can run the line inserts, because Npgsql
                    ' allows one open reader per connection.
                    reader.Read()
                    ' quo_slno is read as an integer but kept as text on the DTO; the line inserts
                    ' below convert it back with CInt.
                    quotation.QuoSlNo = reader.GetInt32(0).ToString()
                    quotation.QuNo = reader.GetString(1)
                End Using
                ' A DtoDetl of Nothing throws here, after the header insert, and the rollback then
                ' drops the header. An empty list stores a quotation with no lines.
                For i As Integer = 0 To quotation.DtoDetl.Count - 1
                    ' Lines are numbered by their place in the list, so DtoDetl(0) is stored as
                    ' line_no 1.
                    Dim line As StoreQuotationDetlDTO = quotation.DtoDetl(i)
                    DataAccess.Command(conn, "INSERT INTO quotation_item (quo_slno, line_no, it_code, tx_code, tax_on_mrp, quantity, " &
                        "free_qty, rate, mrp, disc_amount, disc_percent, net_amount, tax_amount) VALUES " &
                        "(@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12)",
                        CInt(quotation.QuoSlNo), i + 1, line.StrItemCode, line.StrTaxCode, line.CharTaxOnMRP, line.NumQuantity,
                        line.NumFreeQuantity, line.NumRate, line.NumMrp, line.NumDiscAmount, line.NumDiscpercent, line.NumNetAmount,
                        line.NumTaxAmount).ExecuteNonQuery()
                Next
                ' Commit runs only after every line has been inserted, which makes the save
                ' all-or-nothing.
                tran.Commit()
            End Using
            ' The caller gets back the same object it passed in, now with QuoSlNo and QuNo filled.
            Return quotation
        End Function
    End Class
End Namespace
