''' <summary>
''' Client record for the quote screens. Every setter raises ValueChanged on every assignment, even
''' when the new value equals the old one, so listeners may fire on redundant writes.
''' </summary>
Public Class c_Client

  Private ciNo_Client As Int32
  Private csNom As String
  Private csPrenom As String
  Private csSexe As String
  Private csFumeur As String
  Private cdDtNais As Date
  Private ciAge_DA As Int32
  Private ciAge_PPA As Int32
  ''' <summary>
  ''' The only field with an explicit initializer; 0 is also the Int32 default, and ClearClient sets
  ''' it back to 0.
  ''' </summary>
  Private ciAge_enJours As Int32 = 0
  Private csAdresse As String
  Private csVille As String
  Private csProvince As String
  Private csCodePostal As String
  Private csTelephone As String
  Private csNotes As String
  Private cbClientSaved As Boolean

  ''' <summary>
  ''' The event has no arguments, so a handler learns only that some property was assigned, not
  ''' which one or its new value, and must reread whatever it needs.
  ''' </summary>
  Event ValueChanged()

  Public Property No_Client() As Int32
    Get
      No_Client = ciNo_Client
    End Get
    Set(ByVal Value As Int32)
      ciNo_Client = Value
      RaiseEvent ValueChanged()
    End Set
  End Property
  Public Property Nom() As String
    Get
      Nom = csNom
    End Get
    Set(ByVal Value As String)
      csNom = Value
      RaiseEvent ValueChanged()
    End Set
  End Property
  Public Property Prenom() As String
    Get
      Prenom = csPrenom
    End Get
    Set(ByVal Value As String)
      csPrenom = Value
      RaiseEvent ValueChanged()
    End Set
  End Property
  Public Property Sexe() As String
    Get
      Sexe = csSexe
    End Get
    Set(ByVal Value As String)
      csSexe = Value
      RaiseEvent ValueChanged()
    End Set
  End Property
  Public Property Fumeur() As String
    Get
      Fumeur = csFumeur
    End Get
    Set(ByVal Value As String)
      csFumeur = Value
      RaiseEvent ValueChanged()
    End Set
  End Property
  ''' <summary>
  ''' Setting the birth date does not recompute Age_DA, Age_PPA or Age_enJours; these are stored
  ''' separately, and callers must keep them consistent.
  ''' </summary>
  Public Property DtNais() As Date
    Get
      DtNais = cdDtNais
    End Get
    Set(ByVal Value As Date)
      cdDtNais = Value
      RaiseEvent ValueChanged()
    End Set
  End Property
  Public Property Age_DA() As Int32
    Get
      Age_DA = ciAge_DA
    End Get
    Set(ByVal Value As Int32)
      ciAge_DA = Value
      RaiseEvent ValueChanged()
    End Set
  End Property
  Public Property Age_PPA() As Int32
    Get
      Age_PPA = ciAge_PPA
    End Get
    Set(ByVal Value As Int32)
      ciAge_PPA = Value
      RaiseEvent ValueChanged()
    End Set
  End Property
  Public Property Age_enJours() As Int32
    Get
      Age_enJours = ciAge_enJours
    End Get
    Set(ByVal Value As Int32)
      ciAge_enJours = Value
      RaiseEvent ValueChanged()
    End Set
  End Property
  Public Property Adresse() As String
    Get
      Adresse = csAdresse
    End Get
    Set(ByVal Value As String)
      csAdresse = Value
      RaiseEvent ValueChanged()
    End Set
  End Property
  Public Property Ville() As String
    Get
      Ville = csVille
    End Get
    Set(ByVal Value As String)
      csVille = Value
      RaiseEvent ValueChanged()
    End Set
  End Property
  Public Property Province() As String
    Get
      Province = csProvince
    End Get
    Set(ByVal Value As String)
      csProvince = Value
      RaiseEvent ValueChanged()
    End Set
  End Property
  Public Property CodePostal() As String
    Get
      CodePostal = csCodePostal
    End Get
    Set(ByVal Value As String)
      csCodePostal = Value
      RaiseEvent ValueChanged()
    End Set
  End Property
  Public Property Telephone() As String
    Get
      Telephone = csTelephone
    End Get
    Set(ByVal Value As String)
      csTelephone = Value
      RaiseEvent ValueChanged()
    End Set
  End Property
  Public Property Notes() As String
    Get
      Notes = csNotes
    End Get
    Set(ByVal Value As String)
      csNotes = Value
      RaiseEvent ValueChanged()
    End Set
  End Property
  ''' <summary>
  ''' Like the other setters, this one raises ValueChanged, so marking the client as saved also
  ''' notifies listeners.
  ''' </summary>
  Public Property ClientSaved() As Boolean
    Get
      ClientSaved = cbClientSaved
    End Get
    Set(ByVal Value As Boolean)
      cbClientSaved = Value
      RaiseEvent ValueChanged()
    End Set
  End Property

  ''' <summary>
  ''' Writes the backing fields directly rather than going through the properties, so no
  ''' ValueChanged is raised and listeners are not told about the reset.
  ''' </summary>
  Public Sub ClearClient()
    ciNo_Client = 0
    ' Text fields are reset to a single space, not an empty string, so a test for "" or
    ' String.IsNullOrEmpty sees them as filled unless the value is trimmed first.
    csNom = " "
    csPrenom = " "
    csSexe = " "
    csFumeur = " "
    ' The birth date is reset to a fixed literal, not to Date's default value, so code that checks
    ' for the default will treat it as set.
    cdDtNais = #1/1/1900#
    ciAge_DA = 0
    ciAge_PPA = 0
    ciAge_enJours = 0
    csAdresse = " "
    csVille = " "
    csProvince = " "
    csCodePostal = " "
    csTelephone = " "
    csNotes = " "
    cbClientSaved = False
  End Sub

End Class
