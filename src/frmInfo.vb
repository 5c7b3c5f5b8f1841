' Fills an information dialog with localized texts, version data and license status, then handles
' help, closing and two link actions. Each text comes from RDDLL, using the resource file paths
' cached in the shared CacheBDO instance. Load sets the caption and labels first. The F1 help
' lookup and the mail link handler later read those values back. License details come from the
' license object held by CacheBDO and from stored settings read through Common.
Imports Framework

Friend Class frmInfo


    ''' <summary>
    ''' CacheBDO and Common are shared instances, so paths, constants and the license object are
    ''' read from state that other code may also change.
    ''' </summary>
    Private  objCacheBDO As CacheBDO = CacheBDO.Instance
    Private  objCommon   As Common   = Common.Instance
    Private  objRDDLL    As New RDDLL


    '-----CODE FOLLOWS-----
    Private Sub frmInfo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = System.Windows.Forms.Keys.F1 Then
            ' The help topic is chosen by the caption, which Load replaces with localized resource
            ' text, so the lookup depends on the active language.
            objCommon.öffneHilfe(Me.Text)
        End If
    End Sub

    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub

    Private Sub frmInfo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Icon = My.Resources.SB
        Me.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 501)

        Me.lblProduktname.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 1)
        Me.lblVersion.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 502) & objCacheBDO.LEERZEICHEN & My.Application.Info.Version.Major & objCacheBDO.PUNKT & My.Application.Info.Version.Minor & objCacheBDO.PUNKT & My.Application.Info.Version.Build
        Me.lblUpdates.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 503)
        Me.lblAdresse0.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 504)
        Me.lblKommentareAnregungen.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 505)
        Me.lblÜbersetzung.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 506)
        Me.lblÜbersetzer.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 507)
        Me.lblDisclaimer.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 509)

        Me.cmdOK.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 510)
        ' The image is read from the general resource file path, not the language-specific one
        ' used for every text.
        Me.cmdOK.Image = objRDDLL.RDPicture(objCacheBDO.PfadRessourceDatei, 1011)

        ' Lizenz
        Dim myCustomer As License.License.structCustomerData

        Me.lblLizenz.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 5012)
        ' Only three modes are handled; any other mode leaves the license name, customer number
        ' and copy protection labels at their designer values.
        Select Case objCacheBDO.Lizenz.getLicenseMode

            Case License.LicenseMode.LicensedProduct ' lizenziert

                myCustomer.strCustomerID = objCommon.holeEinstellung("Kundennummer").ToString
                myCustomer.strLicenseeName = objCommon.holeEinstellung("Lizenzname").ToString
                myCustomer.strLicenseKey = objCommon.holeEinstellung("Lizenzschlüssel").ToString

                ' Stored customer data is validated before it is shown; on failure Common handles
                ' the license error and the labels here stay unchanged.
                If objCacheBDO.Lizenz.checkCustomerData(myCustomer) Then
                    ' Ampersands are doubled so the label shows them literally instead of treating
                    ' them as mnemonic prefixes.
                    Me.lblLizenzname.Text = objCommon.holeEinstellung("Lizenzname").ToString.Replace("&", "&&")
                    Me.lblKundennummer.Text = objCacheBDO.RUNDE_KLAMMER_AUF & objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 5013) & objCacheBDO.LEERZEICHEN & objCommon.holeEinstellung("Kundennummer").ToString & objCacheBDO.RUNDE_KLAMMER_ZU
                    Me.lblKopierschutz.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 609)
                Else
                    objCommon.behandleLizenzfehler()
                End If

            Case License.LicenseMode.UnlicensedProduct_Trial ' Testlizenz

                Me.lblLizenzname.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 5014)
                ' The remaining trial days are placed inside the parentheses after a localized
                ' prefix.
                Me.lblKundennummer.Text = objCacheBDO.RUNDE_KLAMMER_AUF & objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 5015) & objCacheBDO.LEERZEICHEN & objCacheBDO.Lizenz.getNumberOfDaysToExpiration & objCacheBDO.RUNDE_KLAMMER_ZU
                Me.lblKopierschutz.Text = String.Empty

            Case License.LicenseMode.UnlicensedProduct_Free ' Freelizenz

                Me.lblLizenzname.Text = objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 5016)
                Me.lblKundennummer.Text = objCacheBDO.RUNDE_KLAMMER_AUF & objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 5017) & objCacheBDO.RUNDE_KLAMMER_ZU
                Me.lblKopierschutz.Text = String.Empty

        End Select


        Me.lblLizenzart.Text = objCacheBDO.MINUS & objCacheBDO.LEERZEICHEN
        Dim NumLicType As Int32 = objCacheBDO.Lizenz.getValue(1)
        Select Case NumLicType
            Case 1
                Me.lblLizenzart.Text &= objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 5018)
            Case 255
                Me.lblLizenzart.Text &= objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 5021)
            Case Else
                Me.lblLizenzart.Text &= objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 5019) & objCacheBDO.LEERZEICHEN & NumLicType
        End Select
        Me.lblLizenzart.Text &= objCacheBDO.LEERZEICHEN & objCacheBDO.MINUS

    End Sub

    Private Sub llblHomepage_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        System.Diagnostics.Process.Start(objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 551))
    End Sub


    Private Sub llblEMail_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        ' Builds a mailto target whose subject is the product name and, in parentheses, the full
        ' version label text, so both labels must already be filled by Load.
        System.Diagnostics.Process.Start(objCacheBDO.EMAIL_MAILTO & objRDDLL.RDString(objCacheBDO.PfadRessourceDateiSprache, 552) & objCacheBDO.EMAIL_SUBJECT & Me.lblProduktname.Text & objCacheBDO.LEERZEICHEN & objCacheBDO.RUNDE_KLAMMER_AUF & Me.lblVersion.Text & objCacheBDO.RUNDE_KLAMMER_ZU)
    End Sub

End Class
