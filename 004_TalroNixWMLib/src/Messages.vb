Option Explicit On
''' <summary>
''' Supplies the display text for each member of enum_MessageTypes, with no state kept between
''' calls. A caller passes a member to Product.Messages.Message, which uses a Select Case to pick
''' the stored constant of the same name. It then passes that constant to DecodeMessage, which
''' returns the result of Conversion.Base64Decode. Because nothing is stored between calls, calls
''' may come in any order and repeated calls repeat the work.
''' </summary>
Public Class Product
''' <summary>
''' Nested in Product, so outside code reaches it as Product.Messages. Its members are the enum and
''' two Shared functions, so callers need no instance.
''' </summary>
Public Class Messages
    ''' <summary>
    ''' Members are numbered from 0 in declaration order. Message maps each one to the constant with
    ''' the same name, so a new member needs both a constant and a Case arm.
    ''' </summary>
    Public Enum enum_MessageTypes
        ''' <summary>
        ''' LicensingError is 0 and each later member is one higher, up to Activation_WillNowExit at
        ''' 29. Inserting a member anywhere but the end shifts every value after it, so any integer
        ''' form of these values kept outside the enum would then name a different message.
        ''' </summary>
        LicensingError
        LicenseErrorText
        TrialFileExtension
        DistributorError
        ResourceError
        CheckLicense_UnregisteredDays
        ''' <summary>
        ''' The Chekc prefix must be spelled the same way in the member, in its Case arm and in the
        ''' constant. Option Explicit makes a misspelled constant name a compile error rather than a
        ''' silent new variable.
        ''' </summary>
        ChekcLicense_AwaitingGenuineUserKey
        ChekcLicense_Day
        ChekcLicense_Days
        ChekcLicense_Remaining
        ChekcLicense_TranDays
        Guk_Thankyou
        Guk_GukIsNotCorrect
        Guk_IncorrectGukExit
        Guk_RegistrationError
        Guk_Registration
        Guk_WillNowExit
        Activation_OwnerNamePrompt
        Activation_ActivationKeyPrompt
        Activation_OwnerNameHasNotBeenSet
        Activation_OwnerNameWillBeRequired
        Activation_ToPurchase
        Activation_UuidPrompt
        Activation_GenuineUserKeyPrompt
        Activation_SuccessfullyActivated
        Activation_ActivationComplete
        Activation_ActivationKeyIsNotCorrect
        Activation_RegistrationError
        Activation_IncorrectActivationKeyExit
        Activation_WillNowExit
    End Enum
    ''' <summary>
    ''' Returns the text for one message. Every constant is stored Base64-encoded and decoded on
    ''' each call; nothing is cached.
    ''' </summary>
    Public Shared Function Message(ByVal iID As Messages.enum_MessageTypes) As String
        ' Replacing any text means storing its Base64 encoding, whose length is a multiple of
        ' four, padded with "=".
        Const LicensingError As String = "QSBsaWNlbnNpbmcgZXJyb3IgaGFzIGJlZW4gZGV0ZWN0ZWQuIFBsZWFzZSBjb250YWN0IHVzIHRocm91Z2ggb3VyIHdlYnNpdGUgd3d3Lm1vdG9yc3Ryb2xsZXIuY29t"
        ' The constants are local to Message, so their encoded form exists only inside this
        ' function and each text is edited in one place.
        Const LicenseErrorText As String = "TGljZW5zZSBFcnJvcg=="
        Const TrialFileExtension As String = "LmRhdA=="
        Const DistributorError As String = "QSBwcm9ibGVtIGhhcyBiZWVuIGZvdW5kIHdpdGggdGhlIGRpc3RyaWJ1dG9yIHJlZ2lzdHJ5IHNldHRpbmdzLiBQbGVhc2UgcmVpbnN0YWxsLg=="
        Const ResourceError As String = "aGFzIGJlZW4gbW9kaWZpZWQgdW5sYXdmdWxseS4gUGxlYXNlIHJlaW5zdGFsbCB0aGUgb3JpZ2luYWwgdmVyc2lvbi4="
        Const CheckLicense_UnregisteredDays As String = "VW5yZWdpc3RlcmVkLiAlZGF5cyU="
        Const ChekcLicense_AwaitingGenuineUserKey As String = "QXdhaXRpbmcgR2VudWluZSBVc2VyIEtleS4gJWRheXMl"
        Const ChekcLicense_Day As String = "ZGF5"
        Const ChekcLicense_Days As String = "ZGF5cw=="
        Const ChekcLicense_Remaining As String = "cmVtYWluaW5n"
        Const ChekcLicense_TranDays As String = "JWRheXMl"
        Const Guk_Thankyou As String = "VGhhbmsgeW91IGZvciByZWdpc3RlcmluZyA="
        Const Guk_GukIsNotCorrect As String = "VGhlIEdlbnVpbmUgVXNlciBLZXkgaXMgbm90IGNvcnJlY3Qu"
        Const Guk_IncorrectGukExit As String = "SW5jb3JyZWN0IEdlbnVpbmUgVXNlciBLZXkuIA=="
        ' Guk_RegistrationError and Activation_RegistrationError hold the same encoded text.
        ' Editing one leaves the other unchanged.
        Const Guk_RegistrationError As String = "UmVnaXN0cmF0aW9uIEVycm9y"
        Const Guk_Registration As String = "UmVnaXN0cmF0aW9u"
        ' Guk_WillNowExit and Activation_WillNowExit hold the same encoded text. Editing one
        ' leaves the other unchanged.
        Const Guk_WillNowExit As String = "IHdpbGwgbm93IGV4aXQ="
        Const Activation_OwnerNamePrompt As String = "T3duZXIgbmFtZTo="
        Const Activation_ActivationKeyPrompt As String = "QWN0aXZhdGlvbiBrZXk6"
        Const Activation_OwnerNameHasNotBeenSet As String = "VGhlIG93bmVyIG5hbWUgaGFzIG5vdCBiZWVuIHNldCBvbiB0aGlzIGRldmljZS4gVGhpcyBpcyByZXF1aXJlZCBiZWZvcmUgcHVyY2hhc2luZyA="
        Const Activation_OwnerNameWillBeRequired As String = "VGhlIGZvbGxvd2luZyBvd25lciBuYW1lIHdpbGwgYmUgcmVxdWlyZWQgd2hlbiBwdXJjaGFzaW5nLiBQbGVhc2UgZ28gdG8g"
        Const Activation_ToPurchase As String = "IHRvIHB1cmNoYXNlIA=="
        Const Activation_UuidPrompt As String = "RGV2aWNlIGlkZW50aWZpZXI6"
        Const Activation_GenuineUserKeyPrompt As String = "R2VudWluZSBVc2VyIEtleTo="
        Const Activation_SuccessfullyActivated As String = "IHN1Y2Nlc3NmdWxseSBhY3RpdmF0ZWQu"
        Const Activation_ActivationComplete As String = "QWN0aXZhdGlvbiBDb21wbGV0ZQ=="
        Const Activation_ActivationKeyIsNotCorrect As String = "VGhlIGFjdGl2YXRpb24ga2V5IGlzIG5vdCBjb3JyZWN0Lg=="
        Const Activation_RegistrationError As String = "UmVnaXN0cmF0aW9uIEVycm9y"
        Const Activation_IncorrectActivationKeyExit As String = "SW5jb3JyZWN0IGFjdGl2YXRpb24ga2V5LiA="
        Const Activation_WillNowExit As String = "IHdpbGwgbm93IGV4aXQ="
        ' Select Case does not check that iID is a declared member. A value such as CType(30,
        ' enum_MessageTypes) is accepted and matches no arm.
        Dim s As String = ""
        ' An id without an arm leaves s at its initial value.
        Select Case iID
            ' Arms are tested in order until one matches. Each of the 30 members has exactly one
            ' arm, so the order of the arms does not change the result.
            Case enum_MessageTypes.LicensingError
                s = LicensingError
            Case enum_MessageTypes.LicenseErrorText
                s = LicenseErrorText
            Case enum_MessageTypes.TrialFileExtension
                s = TrialFileExtension
            Case enum_MessageTypes.DistributorError
                s = DistributorError
            Case enum_MessageTypes.ResourceError
                s = ResourceError
            Case enum_MessageTypes.CheckLicense_UnregisteredDays
                s = CheckLicense_UnregisteredDays
            Case enum_MessageTypes.ChekcLicense_AwaitingGenuineUserKey
                s = ChekcLicense_AwaitingGenuineUserKey
            Case enum_MessageTypes.ChekcLicense_Day
                s = ChekcLicense_Day
            Case enum_MessageTypes.ChekcLicense_Days
                s = ChekcLicense_Days
            Case enum_MessageTypes.ChekcLicense_Remaining
                s = ChekcLicense_Remaining
            Case enum_MessageTypes.ChekcLicense_TranDays
                s = ChekcLicense_TranDays
            Case enum_MessageTypes.Guk_Thankyou
                s = Guk_Thankyou
            Case enum_MessageTypes.Guk_GukIsNotCorrect
                s = Guk_GukIsNotCorrect
            Case enum_MessageTypes.Guk_IncorrectGukExit
                s = Guk_IncorrectGukExit
            Case enum_MessageTypes.Guk_RegistrationError
                s = Guk_RegistrationError
            Case enum_MessageTypes.Guk_Registration
                s = Guk_Registration
            Case enum_MessageTypes.Guk_WillNowExit
                s = Guk_WillNowExit
            Case enum_MessageTypes.Activation_OwnerNamePrompt
                s = Activation_OwnerNamePrompt
            Case enum_MessageTypes.Activation_ActivationKeyPrompt
                s = Activation_ActivationKeyPrompt
            Case enum_MessageTypes.Activation_OwnerNameHasNotBeenSet
                s = Activation_OwnerNameHasNotBeenSet
            Case enum_MessageTypes.Activation_OwnerNameWillBeRequired
                s = Activation_OwnerNameWillBeRequired
            Case enum_MessageTypes.Activation_ToPurchase
                s = Activation_ToPurchase
            Case enum_MessageTypes.Activation_UuidPrompt
                s = Activation_UuidPrompt
            Case enum_MessageTypes.Activation_GenuineUserKeyPrompt
                s = Activation_GenuineUserKeyPrompt
            Case enum_MessageTypes.Activation_SuccessfullyActivated
                s = Activation_SuccessfullyActivated
            Case enum_MessageTypes.Activation_ActivationComplete
                s = Activation_ActivationComplete
            Case enum_MessageTypes.Activation_ActivationKeyIsNotCorrect
                s = Activation_ActivationKeyIsNotCorrect
            Case enum_MessageTypes.Activation_RegistrationError
                s = Activation_RegistrationError
            Case enum_MessageTypes.Activation_IncorrectActivationKeyExit
                s = Activation_IncorrectActivationKeyExit
            Case enum_MessageTypes.Activation_WillNowExit
                s = Activation_WillNowExit
        End Select
        ' Decoding happens once, after the selection, so each arm only picks an encoded string.
        ' The returned text is whatever DecodeMessage gives for s, including when no arm matched.
        Return DecodeMessage(s)
    End Function
    ''' <summary>
    ''' Every message passes through this one decoding point. A change of encoding only touches this
    ''' function and the stored constants.
    ''' </summary>
    Private Shared Function DecodeMessage(ByVal sMessage As String) As String
        ' There is no Try here, so any exception that Conversion.Base64Decode raises for a
        ' malformed constant passes up through Message to its caller.
        Return Conversion.Base64Decode(sMessage)
    End Function
End Class
End Class
