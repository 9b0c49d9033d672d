' Checks an EU VAT number against the VIES checkVat SOAP service and keeps the raw reply.
' VerificaPartitaIvaVies posts a hand-built envelope, shows the reply in Form2.TextBox3, saves it
' through SalvaDati, then decides validity from the reply text. elimina removes that saved file.
' Both file routines build their path from dir_temp, so dirtemp should have run first.
Imports System.Net

Public Module VerificaVies

    Public tt As String
    Public Function VerificaPartitaIvaVies(codiceStato As String, partitaIva As String) As Boolean
        ' When the VIES_URL environment variable is set, its value replaces the default endpoint.
        Dim url As String = If(Environment.GetEnvironmentVariable("VIES_URL"), "http://ec.europa.eu/taxation_customs/vies/services/checkVatService")

        codiceStato = codiceStato.Trim().ToUpper()
        ' Only surrounding whitespace and inner spaces are removed, and only the country code is
        ' upper-cased; no other format check happens before sending.
        partitaIva = partitaIva.Trim().Replace(" ", "")

        Dim soapMessage As String = "<soapenv:Envelope xmlns:soapenv=""http://schemas.xmlsoap.org/soap/envelope/"" xmlns:urn=""urn:ec.europa.eu:taxud:vies:services:checkVat:types"">" &
                                "   <soapenv:Header/>" &
                                "   <soapenv:Body>" &
                                "      <urn:checkVat>" &
                                "         <urn:countryCode>" & codiceStato & "</urn:countryCode>" &
                                "         <urn:vatNumber>" & partitaIva & "</urn:vatNumber>" &
                                "      </urn:checkVat>" &
                                "   </soapenv:Body>" &
                                "</soapenv:Envelope>"

        Try
            Dim request As HttpWebRequest = DirectCast(WebRequest.Create(url), HttpWebRequest)
            request.Method = "POST"
            request.ContentType = "text/xml;charset=UTF-8"
            request.Headers.Add("SOAPAction", "")

            Dim byteArray As Byte() = System.Text.Encoding.UTF8.GetBytes(soapMessage)
            ' The length is the UTF-8 byte count rather than the string length, so it stays
            ' correct when characters take more than one byte.
            request.ContentLength = byteArray.Length

            Using requestStream As IO.Stream = request.GetRequestStream()
                requestStream.Write(byteArray, 0, byteArray.Length)
            End Using

            Using response As WebResponse = request.GetResponse()

                Using responseStream As IO.Stream = response.GetResponseStream()

                    Using reader As New IO.StreamReader(responseStream)

                        Dim responseText As String = reader.ReadToEnd()
                        ' The raw reply is shown and saved before the check, so it is kept for
                        ' valid and invalid answers alike. A failed save is shown and leaves the
                        ' answer as it is.
                        Form2.TextBox3.Text = responseText

                        Try
                            SalvaDati(responseText)
                        Catch ex As Exception
                            MessageBox.Show(ex.Message)
                        End Try

                        ' Validity is a plain text search, so the reply must use exactly the ns2
                        ' prefix and lowercase true; any other form counts as invalid.
                        If responseText.Contains("<ns2:valid>true</ns2:valid>") Then
                            Return True  ' La Partita IVA è valida
                        Else
                            Return False  ' La Partita IVA non è valida
                        End If
                    End Using
                End Using

            End Using

        Catch ex As Exception
            ' GetResponse raises network failures and HTTP error statuses as exceptions, which end
            ' here, so False can mean either invalid or unverifiable.
            MessageBox.Show(ex.Message)
            Return False
        End Try

    End Function
    Public Sub SalvaDati(valore As String)


        ' If dir_temp is still Nothing, the & concatenation yields just file.xml, relative to the
        ' current directory; each save replaces the earlier file.
        Dim percorsoFile As String = dir_temp & "file.xml"

        ' Salva il valore estratto nel file
        Using sw As New IO.StreamWriter(percorsoFile)
            sw.WriteLine(valore)
        End Using

    End Sub
    Public Sub elimina()
        Try
            Dim percorsoFile As String = dir_temp & "file.xml"
            If IO.File.Exists(percorsoFile) Then
                IO.File.Delete(percorsoFile)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

    End Sub
End Module
