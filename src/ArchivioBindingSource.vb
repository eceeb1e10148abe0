''' <summary>
''' The archives' BindingSource. Every "new" and "paste" writes the row it adds through Position;
''' Mono's AddNew leaves Position on the old row (.NET moves it to the new one), so the values went
''' into the selected item. AddNew here moves Position to the new row as .NET does.
''' </summary>
Public Class ArchivioBindingSource
    Inherits BindingSource

    Public Sub New(ByVal container As System.ComponentModel.IContainer)
        MyBase.New(container)
    End Sub

    Public Overrides Function AddNew() As Object
        AddNew = MyBase.AddNew()
        Me.Position = Me.IndexOf(AddNew)
    End Function

    ''' <summary>
    ''' A filter that shortens the list (the name search) ends in a reset. Mono's CurrencyManager
    ''' pushes the row at the old Position into the bound fields before it brings Position back
    ''' into the list: that throws, the list boxes keep the old rows and every later EndEdit throws
    ''' "list position". Position is brought into the list first, as .NET does on a reset.
    ''' </summary>
    Protected Overrides Sub OnListChanged(ByVal e As System.ComponentModel.ListChangedEventArgs)
        If e.ListChangedType = System.ComponentModel.ListChangedType.Reset AndAlso Me.CurrencyManager IsNot Nothing AndAlso Me.CurrencyManager.Position >= Me.Count Then
            GetType(CurrencyManager).GetField("listposition", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(Me.CurrencyManager, Me.Count - 1)
        End If
        MyBase.OnListChanged(e)
        ' A value written straight into the current row (Esporta from the frames, bridge and
        ' solar factor archives) reaches the fields on .NET; Mono's CurrencyManager leaves them.
        ' The field being typed in keeps its text: Mono has not yet written it into the row.
        If e.ListChangedType = System.ComponentModel.ListChangedType.ItemChanged AndAlso Me.CurrencyManager IsNot Nothing AndAlso e.NewIndex = Me.CurrencyManager.Position Then
            For Each legame As Binding In Me.CurrencyManager.Bindings
                If Not legame.Control.Focused Then legame.ReadValue()
            Next
        End If
    End Sub

    ''' <summary>
    ''' What Form.Validate does before a save and Mono leaves out: the text of the field being
    ''' edited goes into its row (a text that does not convert leaves the row as it is).
    ''' </summary>
    Public Shared Sub ValidaCampoAttivo(ByVal contenitore As ContainerControl)
        Dim campo As Control = contenitore.ActiveControl
        Do While TypeOf campo Is ContainerControl AndAlso CType(campo, ContainerControl).ActiveControl IsNot Nothing
            campo = CType(campo, ContainerControl).ActiveControl
        Loop
        If campo Is Nothing Then Exit Sub
        ' A grid cell being edited ends its edit too: Mono's grid would keep it as the current cell
        ' of a row deleted after the save, and the next focus on the grid throws.
        Dim griglia As Control = campo
        Do Until griglia Is Nothing OrElse TypeOf griglia Is DataGridView
            griglia = griglia.Parent
        Loop
        If griglia IsNot Nothing Then CType(griglia, DataGridView).EndEdit()
        For Each legame As Binding In campo.DataBindings
            Try
                legame.WriteValue()
            Catch ex As Exception
            End Try
        Next
    End Sub
End Class
