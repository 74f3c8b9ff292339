' Mono's BindingSource drops a relation DataMember set while its parent BindingSource is still
' initialising (the Designer's order), finds a relation of a relation only while the parent lists rows,
' and leaves a related list as it was when its parent's rows arrive by a table adapter's Fill (the
' forms' Load); a grid showing such a list keeps its columns bound to the list it showed before the
' relation (its cells stay empty), so it is bound again when the list takes the relation's columns. The forms whose Designer binds a list to a relation of another
' list call Follow after InitializeComponent, parents first; under .NET the list is already the
' relation's (a DataView) and nothing changes.
Friend Module RelatedBindingSources

    ''' <summary>Binds child to relation of parent's current row now, when the parent's list changes and when the form is shown (after its Load).</summary>
    Public Sub Follow(ByVal form As Form, ByVal parent As BindingSource, ByVal child As BindingSource, ByVal relation As String)
        Dim bind = Sub()
                       If TypeOf child.List Is DataView OrElse Not TypeOf parent.List Is DataView Then Exit Sub
                       child.RaiseListChangedEvents = False
                       child.DataMember = ""
                       child.RaiseListChangedEvents = True
                       child.DataMember = relation
                   End Sub
        bind()
        If Type.GetType("Mono.Runtime") IsNot Nothing Then
            AddHandler child.ListChanged, Sub(sender, e)
                                              If e.ListChangedType <> System.ComponentModel.ListChangedType.PropertyDescriptorChanged Then Exit Sub
                                              For Each grid In Grids(form).Where(Function(g) g.DataSource Is child).ToList()
                                                  grid.DataSource = Nothing
                                                  grid.DataSource = child
                                              Next
                                          End Sub
        End If
        ' A control bound to the lists may refuse a row's value under Mono (a bit in a CheckState, a NULL in a
        ' NumericUpDown or DateTimePicker) once the list is set; the lists after it are bound all the same.
        Dim bindAgain = Sub()
                            Try
                                bind()
                            Catch ex As InvalidCastException
                            Catch ex As ArgumentException
                            End Try
                        End Sub
        AddHandler form.VisibleChanged, Sub() bindAgain()
        ' A relation of a relation is found once the parent lists rows, which a Load may need.
        AddHandler parent.ListChanged, Sub() bindAgain()
    End Sub

    Private Iterator Function Grids(ByVal parent As Control) As IEnumerable(Of DataGridView)
        For Each c As Control In parent.Controls
            If TypeOf c Is DataGridView Then Yield CType(c, DataGridView)
            For Each grid In Grids(c)
                Yield grid
            Next
        Next
    End Function

End Module
