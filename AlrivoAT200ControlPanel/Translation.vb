' Provides one shared Translator, built from this module's type, for translated messages.
Imports Alrivo.Common

Module Translation

  Public Translator As New Translator(GetType(Translation))

End Module
