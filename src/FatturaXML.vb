Imports System.Globalization

''' <summary>
''' Module of shared-state XML generation: GeneraXML reads IMPUS, cassax, ivan, rite, spesa, the las
''' array and dirdeskop, so these must already hold the invoice values before it is called.
''' </summary>
Module FatturaXML
    ''' <summary>
    ''' Writes the electronic invoice (FatturaPA, FPR12) from the shared values, with the amounts
    ''' worked out as GeneraFatturaPdf works them out; spesa is exempt (Natura N1).
    ''' </summary>
    Public Sub GeneraXML()
        ' Any exception in the body, such as CDate failing on las(4), a null las entry or Save
        ' failing on the path, lands in the Catch below, so the file is written only when the
        ' whole document could be built.
        Try
            ' Math.Round with two digits uses banker's rounding on a half cent (0.125 becomes
            ' 0.12, 0.135 becomes 0.14). With IMPUS 1000 and cassax 0.04 the contribution is 40.00
            ' and the taxable amount on the next line is 1040.00.
            Dim cassaAmount As Decimal = Math.Round(IMPUS * cassax, 2)
            Dim taxableAmount As Decimal = IMPUS + cassaAmount
            ' IVA is charged on imponibile plus cassa: 1040.00 × 0.22 = 228.80.
            Dim ivaAmount As Decimal = Math.Round(taxableAmount * ivan, 2)
            ' The ritenuta is taken on IMPUS alone, not on the cassa: 1000 × 0.20 = 200.00.
            Dim ritenutaAmount As Decimal = Math.Round(IMPUS * rite, 2)
            ' Net due before exempt costs: 1040.00 + 228.80 − 200.00 = 1068.80. Spesa is added
            ' only where the payment amount is written.
            Dim nettoAmount As Decimal = taxableAmount + ivaAmount - ritenutaAmount
            ' The IVA rate as a percentage with a dot, 0.22 giving "22.00". It is reused by the
            ' first line, the cassa block and the taxable riepilogo, so the three always carry the
            ' same rate.
            Dim aliquota As String = Importo(ivan * 100)

            ' An element embedded as Nothing in an XML literal produces no node, so DatiRitenuta
            ' appears only when rite > 0, and otherwise the block is simply absent.
            Dim ritenuta As XElement = Nothing
            If rite > 0 Then
                ritenuta = <DatiRitenuta>
                               <TipoRitenuta>RT01</TipoRitenuta>
                               <ImportoRitenuta><%= Importo(ritenutaAmount) %></ImportoRitenuta>
                               <AliquotaRitenuta><%= Importo(rite * 100) %></AliquotaRitenuta>
                               <CausalePagamento>A</CausalePagamento>
                           </DatiRitenuta>
            End If
            Dim cassa As XElement = Nothing
            ' Likewise DatiCassaPrevidenziale is emitted only for a positive cassa rate. Its
            ' ImponibileCassa is IMPUS, matching how cassaAmount was computed.
            If cassax > 0 Then
                cassa = <DatiCassaPrevidenziale>
                            <TipoCassa>TC22</TipoCassa>
                            <AlCassa><%= Importo(cassax * 100) %></AlCassa>
                            <ImportoContributoCassa><%= Importo(cassaAmount) %></ImportoContributoCassa>
                            <ImponibileCassa><%= Importo(IMPUS) %></ImponibileCassa>
                            <AliquotaIVA><%= aliquota %></AliquotaIVA>
                        </DatiCassaPrevidenziale>
            End If
            Dim lineaSpesa As XElement = Nothing
            Dim riepilogoSpesa As XElement = Nothing
            ' Exempt costs get a second detail line and their own zero-tax riepilogo. This keeps
            ' the taxable riepilogo at 1040.00 / 228.80 and adds a second one of 50.00 / 0.00.
            If spesa > 0 Then
                lineaSpesa = <DettaglioLinee>
                                 <NumeroLinea>2</NumeroLinea>
                                 <Descrizione>Spese esenti IVA</Descrizione>
                                 <PrezzoUnitario><%= Importo(spesa) %></PrezzoUnitario>
                                 <PrezzoTotale><%= Importo(spesa) %></PrezzoTotale>
                                 <AliquotaIVA>0.00</AliquotaIVA>
                                 <Natura>N1</Natura>
                             </DettaglioLinee>
                riepilogoSpesa = <DatiRiepilogo>
                                     <AliquotaIVA>0.00</AliquotaIVA>
                                     <Natura>N1</Natura>
                                     <ImponibileImporto><%= Importo(spesa) %></ImponibileImporto>
                                     <Imposta>0.00</Imposta>
                                 </DatiRiepilogo>
            End If

            ' Element order follows the FatturaPA schema sequence, so the optional ritenuta and
            ' cassa blocks sit between Numero and ImportoTotaleDocumento. The same las(6) serves
            ' as transmitter and seller VAT code, and CDate parses las(4) in the current culture.
            ' With the numbers above, ImportoTotaleDocumento is 1040 + 228.80 + 50 = 1318.80 and
            ' ImportoPagamento is 1068.80 + 50 = 1118.80. The IBAN has its spaces removed.
            Dim fattura As XDocument =
                <?xml version="1.0" encoding="UTF-8"?>
                <p:FatturaElettronica versione="FPR12" xmlns:p="http://ivaservizi.agenziaentrate.gov.it/docs/xsd/fatture/v1.2">
                    <FatturaElettronicaHeader>
                        <DatiTrasmissione>
                            <IdTrasmittente>
                                <IdPaese>IT</IdPaese>
                                <IdCodice><%= las(6) %></IdCodice>
                            </IdTrasmittente>
                            <ProgressivoInvio><%= las(15) %></ProgressivoInvio>
                            <FormatoTrasmissione>FPR12</FormatoTrasmissione>
                            <CodiceDestinatario>0000000</CodiceDestinatario>
                        </DatiTrasmissione>
                        <CedentePrestatore>
                            <DatiAnagrafici>
                                <IdFiscaleIVA>
                                    <IdPaese>IT</IdPaese>
                                    <IdCodice><%= las(6) %></IdCodice>
                                </IdFiscaleIVA>
                                <CodiceFiscale><%= las(7) %></CodiceFiscale>
                                <Anagrafica>
                                    <Denominazione><%= las(5) %></Denominazione>
                                </Anagrafica>
                                <RegimeFiscale>RF01</RegimeFiscale>
                            </DatiAnagrafici>
                            <Sede>
                                <Indirizzo><%= las(8) %></Indirizzo>
                                <CAP><%= las(16) %></CAP>
                                <Comune><%= las(17) %></Comune>
                                <Provincia><%= las(18) %></Provincia>
                                <Nazione>IT</Nazione>
                            </Sede>
                        </CedentePrestatore>
                        <CessionarioCommittente>
                            <DatiAnagrafici>
                                <IdFiscaleIVA>
                                    <IdPaese>IT</IdPaese>
                                    <IdCodice><%= las(10) %></IdCodice>
                                </IdFiscaleIVA>
                                <CodiceFiscale><%= las(11) %></CodiceFiscale>
                                <Anagrafica>
                                    <Denominazione><%= las(9) %></Denominazione>
                                </Anagrafica>
                            </DatiAnagrafici>
                            <Sede>
                                <Indirizzo><%= las(12) %></Indirizzo>
                                <CAP><%= las(19) %></CAP>
                                <Comune><%= las(20) %></Comune>
                                <Provincia><%= las(21) %></Provincia>
                                <Nazione>IT</Nazione>
                            </Sede>
                        </CessionarioCommittente>
                    </FatturaElettronicaHeader>
                    <FatturaElettronicaBody>
                        <DatiGenerali>
                            <DatiGeneraliDocumento>
                                <TipoDocumento>TD01</TipoDocumento>
                                <Divisa>EUR</Divisa>
                                <Data><%= CDate(las(4)).ToString("yyyy-MM-dd") %></Data>
                                <Numero><%= las(22) %></Numero>
                                <%= ritenuta %>
                                <%= cassa %>
                                <ImportoTotaleDocumento><%= Importo(taxableAmount + ivaAmount + spesa) %></ImportoTotaleDocumento>
                                <Causale><%= las(13) %></Causale>
                            </DatiGeneraliDocumento>
                        </DatiGenerali>
                        <DatiBeniServizi>
                            <DettaglioLinee>
                                <NumeroLinea>1</NumeroLinea>
                                <Descrizione><%= las(13) %></Descrizione>
                                <PrezzoUnitario><%= Importo(IMPUS) %></PrezzoUnitario>
                                <PrezzoTotale><%= Importo(IMPUS) %></PrezzoTotale>
                                <AliquotaIVA><%= aliquota %></AliquotaIVA>
                                <%= If(rite > 0, <Ritenuta>SI</Ritenuta>, Nothing) %>
                            </DettaglioLinee>
                            <%= lineaSpesa %>
                            <DatiRiepilogo>
                                <AliquotaIVA><%= aliquota %></AliquotaIVA>
                                <ImponibileImporto><%= Importo(taxableAmount) %></ImponibileImporto>
                                <Imposta><%= Importo(ivaAmount) %></Imposta>
                            </DatiRiepilogo>
                            <%= riepilogoSpesa %>
                        </DatiBeniServizi>
                        <DatiPagamento>
                            <CondizioniPagamento>TP02</CondizioniPagamento>
                            <DettaglioPagamento>
                                <ModalitaPagamento>MP05</ModalitaPagamento>
                                <ImportoPagamento><%= Importo(nettoAmount + spesa) %></ImportoPagamento>
                                <IBAN><%= las(23).Replace(" ", "") %></IBAN>
                            </DettaglioPagamento>
                        </DatiPagamento>
                    </FatturaElettronicaBody>
                </p:FatturaElettronica>

            ' The name is "IT", the seller VAT code, "_" and las(24), for example
            ' IT12345678903_0007.xml. No separator is inserted, so dirdeskop must already end with
            ' one.
            Dim percorso As String = dirdeskop & "IT" & las(6) & "_" & las(24) & ".xml"
            ' XDocument.Save replaces a file of the same name, so generating the same invoice
            ' number twice overwrites the earlier XML.
            fattura.Save(percorso)
            ' Reached only after Save returned, so the message always names a file that was
            ' written.
            MessageBox.Show("Fattura elettronica salvata in " & percorso)
        Catch ex As Exception
            ' Only the exception text is shown. Nothing is rethrown, so callers cannot tell a
            ' failed generation from a successful one.
            MessageBox.Show(ex.Message)
        End Try
    End Sub

    ' Amounts in FatturaPA take a dot and two decimals, whatever the culture.
    Private Function Importo(valore As Decimal) As String
        ' Pads to two decimals with a dot and no thousands separator, so 1000 becomes "1000.00"
        ' and 1318.8 becomes "1318.80". Values already rounded by Math.Round pass through
        ' unchanged.
        Return valore.ToString("0.00", CultureInfo.InvariantCulture)
    End Function
End Module
