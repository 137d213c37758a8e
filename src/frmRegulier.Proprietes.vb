' Exposes the form's employee object and two document-state flags as properties; only the saved
' flag reacts to a change, raising DocumentEnregistrer before the new value is stored.
Partial Public Class frmRegulier
    Inherits System.Windows.Forms.Form

    Public Property emploForm() As regulier
        Get
            Return employe
        End Get
        Set(ByVal Value As regulier)
            employe = Value
        End Set
    End Property

    'Propriete qui indique si le document est enregistrer
    Public Property DocEnregistrer() As Boolean
        Get
            Return _DocEnregistrer
        End Get
        Set(ByVal Value As Boolean)
            ' The event fires only on an actual change and passes the inverse, so setting True
            ' after False raises DocumentEnregistrer(False); handlers still read the old value.
            If Not _DocEnregistrer = Value Then
                RaiseEvent DocumentEnregistrer(Not Value)
            End If
            _DocEnregistrer = Value
        End Set
    End Property

    'Propriete qui indique si le document existe deja
    Public Property DocExistant() As Boolean
        Get
            Return _DocExistant
        End Get
        Set(ByVal Value As Boolean)
            _DocExistant = Value
        End Set
    End Property

End Class
