' Stand-in for the Google translation client library (Google.API.Translate: LanguageUtility,
' Translator, Language). The language list is kept here; the translation service can't be reached
' from here, so Translate reports that instead of a translation. Only the members frmTranslate calls.
Namespace Google.API.Translate

    ' Unknown first, then the languages in name order.
    Public Enum Language
        Unknown
        Afrikaans
        Albanian
        Amharic
        Arabic
        Armenian
        Azerbaijani
        Basque
        Belarusian
        Bengali
        Bihari
        Bulgarian
        Burmese
        Catalan
        Cherokee
        Chinese
        ChineseSimplified
        ChineseTraditional
        Croatian
        Czech
        Danish
        Dhivehi
        Dutch
        English
        Esperanto
        Estonian
        Filipino
        Finnish
        French
        Galician
        Georgian
        German
        Greek
        Hebrew
        Hindi
        Hungarian
        Indonesian
        Italian
        Japanese
        Korean
        Kurdish
        Malay
        Persian
        Polish
        Portuguese
        Romanian
        Russian
        Spanish
        Swedish
        Thai
        Turkish
        Ukrainian
        Urdu
        Vietnamese
    End Enum

    Public Class LanguageUtility
        Public Shared ReadOnly Property LanguageCollection As ICollection(Of Language)
            Get
                Return CType([Enum].GetValues(GetType(Language)), Language())
            End Get
        End Property
    End Class

    Public Class Translator
        Public Shared Function Translate(ByVal text As String, ByVal from As Language, ByVal [to] As Language) As String
            Throw New System.Net.WebException("The translation service can't be reached.")
        End Function
    End Class

End Namespace
