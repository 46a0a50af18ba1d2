' Sends pending declaration reminders by SMS through the SMSAPI HTTP service and records each
' successful send. send_SMS_deklaracja reads the API token and sender id from Ustawienia, counts
' declarations with no dek_SMS_id into NumberOfSMS, then walks those declarations, filling the
' template from setting 303 and calling the API once per row. A "count" reply inserts a
' Powiadomienia row and links it back through dek_SMS_id, so that declaration is not selected
' again. Progress and cancellation go through bgwFindNewDeklaracje, and the shared conn must
' already be open.
Imports System.Data.OleDb
Imports System.Net.Http
Imports System.Threading

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    Public Async Function send_SMS_deklaracja() As Task

        Dim sms_text = ""

        Dim sms_api_id As String
        Dim sms_api_token As String


        Dim sql = "select ust_typ, ust_wartosc, ust_opis  from Ustawienia
            where ust_typ in (301, 302)"

        Dim command = New OleDbCommand(sql, conn)
        Dim reader = command.ExecuteReader()
        If reader.HasRows Then
            While reader.Read
                ' Setting 301 holds the bearer token and 302 the sender id; if a row is absent its
                ' variable stays Nothing.
                Select Case reader(0)
                    Case "301"
                        sms_api_token = reader(1).ToString
                    Case "302"
                        sms_api_id = reader(1).ToString
                End Select
            End While
        End If
        reader.Close()

        sql = "select count(dek_id)
            from Deklaracje 
            where dek_SMS_id is null"
        Dim command2 = New OleDbCommand(sql, conn)
        Dim reader2 = command2.ExecuteReader()
        If reader2.HasRows Then
            reader2.Read()
            ' NumberOfSMS starts as the number of unsent declarations and drops by one per
            ' successful send, so with 5 pending and 2 sent it ends at 3.
            NumberOfSMS = reader2(0)
        End If
        reader2.Close()

        ' Ustawienia is joined only by ust_typ = 303, so column 2 carries the message template on
        ' every row, and a declaration appears once per such settings row.
        sql = "select d.dek_id, d.dek_typ, ust_wartosc, d.dek_nazpdm, d.dek_rm, 
                f.frm_akronim, d.dek_nrrach, d.dek_kwota1, 
                f.frm_tel_glowny, d.dek_frmid, dek_termin from Deklaracje d, firmy f, ustawienia u
                where d.dek_frmid = f.frm_wpisid
                and ust_typ = 303
                and dek_SMS_id is null"

        Dim command3 = New OleDbCommand(sql, conn)
        Dim reader3 = command3.ExecuteReader()
        If reader3.HasRows Then
            While reader3.Read
                bgwFindNewDeklaracje.ReportProgress(45)
                ' On cancellation the bar is set to 100 and the reader is closed before leaving,
                ' so the connection is free for the next command.
                If bgwFindNewDeklaracje.CancellationPending Then
                    bgwFindNewDeklaracje.ReportProgress(100)
                    reader3.Close()
                    Exit Function
                End If

                ' Each placeholder is swapped for a column by position: 7 amount, 5 firm acronym,
                ' 3 dek_nazpdm, 4 dek_rm, 10 deadline.
                sms_text = reader3(2)
                sms_text = sms_text.Replace("[KWOTA]", reader3(7).ToString)
                sms_text = sms_text.Replace("[FIRMA]", reader3(5).ToString)
                sms_text = sms_text.Replace("[TYP_DEKLARACJI]", reader3(3).ToString)
                sms_text = sms_text.Replace("[DEKL_OKRES]", reader3(4).ToString)
                sms_text = sms_text.Replace("[TERMIN]", reader3(10).ToString)
                ' send SMS 
                Dim link As String = "https://api.smsapi.pl/sms.do?"
                link = link + "from=" + sms_api_id
                ' The phone number and message are URL-escaped; the sender id is appended as
                ' stored.
                link = link + "&to=" + Uri.EscapeDataString(reader3(8).ToString)
                link = link + "&message=" + Uri.EscapeDataString(sms_text)
                link = link + "&format=json"

                Dim jsonContent As String = ""
                Dim client As New HttpClient()
                Dim request = New HttpRequestMessage(HttpMethod.Get, link)
                request.Headers.Add("Authorization", "Bearer " & sms_api_token)

                Try
                    ' A non-success status makes EnsureSuccessStatusCode throw
                    ' HttpRequestException, which is swallowed, leaving jsonContent empty so no
                    ' record is written.
                    Dim response = Await client.SendAsync(request)
                    response.EnsureSuccessStatusCode()
                    jsonContent = Await response.Content.ReadAsStringAsync()
                Catch ex As HttpRequestException
                End Try


                ' A reply whose characters 3 to 7 read "count" counts as sent. Any other reply,
                ' or a failed request, writes nothing, so the declaration keeps a null dek_SMS_id
                ' and is picked up again on the next run.
                If Mid(jsonContent, 3, 5) = "count" Then
                    ' write Powiadomienia
                    sql = "insert into Powiadomienia
                        (pow_id_deklaracja, pow_frm_id, pow_frm_akronim, pow_tytul, pow_tresc, 
                        pow_datautworz, pow_data_wysylki, pow_status, pow_sposob_wysylki, pow_SMS_response)
                        values
                        (?, ?, ?, ?, ?, getUTCdate(),getUTCdate(),0,2, ?)"
                    ' OleDb binds ? placeholders by position, so the AddWithValue calls must
                    ' follow the column order in the insert.
                    Dim cmd2 = New OleDbCommand(sql, conn)
                    cmd2.Parameters.AddWithValue("@pow_id_deklaracja", reader3(0))
                    cmd2.Parameters.AddWithValue("@pow_frm_id", reader3(9))
                    cmd2.Parameters.AddWithValue("@pow_frm_akronim", reader3(5))
                    cmd2.Parameters.AddWithValue("@pow_tytul", "SMS - " & reader3(3) & " - " & reader3(4))
                    cmd2.Parameters.AddWithValue("@pow_tresc", sms_text)
                    cmd2.Parameters.AddWithValue("@pow_SMS_response", jsonContent.ToString)
                    cmd2.ExecuteNonQuery()

                    ' The highest pow_id in Powiadomienia is taken as the id of the row just
                    ' inserted.
                    sql = "update Deklaracje
                    set dek_SMS_id = (select max(pow_id) from Powiadomienia)
                    where dek_id = ?"
                    Dim cmd3 = New OleDbCommand(sql, conn)
                    cmd3.Parameters.AddWithValue("@dek_id", reader3(0))
                    cmd3.ExecuteNonQuery()

                    NumberOfSMS = NumberOfSMS - 1
                    ' The one-second pause runs only after a successful send.
                    Thread.Sleep(1000)
                    bgwFindNewDeklaracje.ReportProgress(45)

                End If

            End While
        End If
        reader3.Close()

    End Function


End Class

''' <summary>
''' Plain data holder for an add-on: its name, id, whether it expires, and the expiry date.
''' </summary>
Public Class Addons
    Public Property AddonName As String
    Public Property AddonID As Integer
    Public Property AddonExpires As Boolean
    Public Property ExpirationDate As DateTime
End Class
