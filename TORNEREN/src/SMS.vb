''' <summary>
''' Sends one SMS when the send button is clicked: it checks that all six text boxes are filled,
''' escapes their values into an XML request, URL-encodes that XML as one form field, posts it over
''' HTTPS and shows the server's reply in cvp.
''' </summary>
Public Class SMS

    Private Sub gnd_Click(sender As Object, e As EventArgs) Handles gnd.Click
        ' The check compares only against "", so a field holding just spaces passes.
        If kn.Text <> "" AndAlso ka.Text <> "" AndAlso si.Text <> "" AndAlso org.Text <> "" AndAlso no.Text <> "" AndAlso msj.Text <> "" Then
            Dim kullanici_no As String = kn.Text
            Dim kullanici_adi As String = ka.Text
            Dim sifre As String = si.Text
            Dim gonderen As String = org.Text
            Dim tel As String = no.Text
            Dim mesaj As String = msj.Text

            ' SecurityElement.Escape turns characters such as < and & into entities, so "a&b" is
            ' sent as "a&amp;b" and cannot break the XML.
            Dim postData As String = "<sms><kno>" & System.Security.SecurityElement.Escape(kullanici_no) & "</kno><kulad>" & System.Security.SecurityElement.Escape(kullanici_adi) & "</kulad> <sifre>" & System.Security.SecurityElement.Escape(sifre) & "</sifre> <gonderen>" & System.Security.SecurityElement.Escape(gonderen) & "</gonderen> <telmesajlar> "
            postData += "<telmesaj> "
            postData += "<tel>" & System.Security.SecurityElement.Escape(tel) & "</tel><mesaj>" & System.Security.SecurityElement.Escape(mesaj) & "</mesaj> </telmesaj> "
            postData += "</telmesajlar> "
            postData += "<tur>standart</tur> "
            postData += "</sms>"
            ' EscapeDataString percent-encodes the whole XML so it travels as the single data
            ' value; "<" becomes "%3C" and "ü" becomes "%C3%BC".
            postData = "data=" & System.Uri.EscapeDataString(postData)
            Dim client As New System.Net.WebClient
            client.Headers.Add("Content-Type", "application/x-www-form-urlencoded")
            ' ASCII suffices because after percent-encoding every character is ASCII.
            Dim postArray = System.Text.Encoding.ASCII.GetBytes(postData)
            ' UploadData blocks the handler until the reply arrives, and a failed request throws
            ' out of it.
            Dim response = client.UploadData("https://www.torneren.example/panel/smsgonderposttekli.php", "POST", postArray)
            cvp.Text = System.Text.Encoding.UTF8.GetString(response)
        Else
            MessageBox.Show("Tüm alanları girmeniz gerekir.")
        End If
    End Sub
End Class
