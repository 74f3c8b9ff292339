' Mono's BindingSource drops a relation DataMember set while its parent BindingSource is still
' initialising (the Designer's order), finds a relation of a relation only while the parent lists rows,
' and leaves a related list as it was when its parent's rows arrive by a table adapter's Fill (the
' forms' Load). The forms whose Designer binds a list to a relation of another list call Follow after
' InitializeComponent, parents first; under .NET the list is already the relation's (a DataView) and
' nothing changes.
Friend Module RelatedBindingSources

    ''' <summary>Binds child to relation of parent's current row now and again when the form is shown (after its Load).</summary>
    Public Sub Follow(ByVal form As Form, ByVal parent As BindingSource, ByVal child As BindingSource, ByVal relation As String)
        Dim bind = Sub()
                       If TypeOf child.List Is DataView OrElse Not TypeOf parent.List Is DataView Then Exit Sub
                       child.RaiseListChangedEvents = False
                       child.DataMember = ""
                       child.RaiseListChangedEvents = True
                       child.DataMember = relation
                   End Sub
        bind()
        ' A control bound to the lists may refuse a row's value under Mono (a bit in a CheckState, a NULL in a
        ' NumericUpDown or DateTimePicker) once the list is set; the lists after it are bound all the same.
        AddHandler form.VisibleChanged, Sub()
                                            Try
                                                bind()
                                            Catch ex As InvalidCastException
                                            Catch ex As ArgumentException
                                            End Try
                                        End Sub
    End Sub

End Module
