''' <summary>
''' Gère la liste d'éléments
''' </summary>
Public NotInheritable Class ObserverList

#Region "Private variables & object"

    ''' <summary>
    ''' -1 means empty; entries 0 to lastIndex are the live listeners.
    ''' </summary>
    Private lastIndex As Integer
    Private items() As ICameraEvents

#End Region

#Region "Constructor"

    ''' <summary>
    ''' Constructor
    ''' </summary>
    Public Sub New()

        ' Initialise le tableau
        lastIndex = -1

    End Sub

#End Region

#Region "Publics functions"

    ''' <summary>
    ''' Ajoute un élément à la liste
    ''' </summary>
    Public Sub Add(ByVal item As [Object])

        ' Increment le tableau de 1
        lastIndex = lastIndex + 1
        ' The array grows by exactly one slot per Add, copying the existing entries.
        ReDim Preserve items(lastIndex)
        items(lastIndex) = CType(item, ICameraEvents)

    End Sub

    ''' <summary>
    ''' Supprime un objet
    ''' </summary>
    Public Sub Remove(ByVal item As ICameraEvents)

        Dim index As Integer
        Dim found As Boolean = False

        ' Tableau vide ???
        If lastIndex < 0 Then
            ReDim items(-1)
            lastIndex = -1
            Exit Sub
        End If

        ' --- On recherche l'element a supprimer ---
        For index = 0 To lastIndex
            ' Entries match by reference, not by Equals.
            If items(index) Is item Then
                found = True
                ' --- On décale tous les éléments ---
                Do While index < lastIndex
                    items(index) = items(index + 1)
                    index = index + 1
                Loop
            End If
        Next

        ' A listener that is not in the list leaves it as it is.
        If Not found Then
            Exit Sub
        End If

        ' --- On vire la dernière case du tableau ---
        items(lastIndex) = Nothing
        lastIndex = lastIndex - 1

        ReDim Preserve items(lastIndex)

    End Sub

    ''' <summary>
    ''' On execute les traitements
    ''' </summary>
    Public Sub Notify(ByVal eventCode As Integer, ByVal eventValue As Integer)

        Dim index As Integer

        ' --- On force le traitement en partant de la fin dans le cas ou on doit supprimer des éléments ---
        For index = lastIndex To 0 Step -1
            ' Listeners added last are notified first, and the list itself is passed as sender.
            items(index).HandleEvent(Me, eventCode, eventValue)
        Next

    End Sub

    ''' <summary>
    ''' RaZ la liste
    ''' </summary>
    Public Sub Clear()

        Dim index As Integer

        ' On vide le tableau
        For index = 0 To lastIndex
            items(index) = Nothing
        Next

        ' The array keeps its length here; the next Add's ReDim Preserve cuts it back to one slot.
        lastIndex = -1

    End Sub

    ''' <summary>
    ''' Retourne la taille du tableau
    ''' </summary>
    Public Function GetLastIndex() As Integer

        ' This is the count minus one, so -1 when the list is empty.
        Return lastIndex

    End Function

#End Region

End Class
