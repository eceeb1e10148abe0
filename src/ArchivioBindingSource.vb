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
    ''' What Form.Validate does before a save and Mono leaves out: the text of the field being
    ''' edited goes into its row (a text that does not convert leaves the row as it is).
    ''' </summary>
    Public Shared Sub ValidaCampoAttivo(ByVal contenitore As ContainerControl)
        Dim campo As Control = contenitore.ActiveControl
        Do While TypeOf campo Is ContainerControl AndAlso CType(campo, ContainerControl).ActiveControl IsNot Nothing
            campo = CType(campo, ContainerControl).ActiveControl
        Loop
        If campo Is Nothing Then Exit Sub
        For Each legame As Binding In campo.DataBindings
            Try
                legame.WriteValue()
            Catch ex As Exception
            End Try
        Next
    End Sub
End Class
