<Collection("db")>
Public Class FormsTests

    ' Builds every form the way a caller does (New), without the globals a caller sets first: a form that needs them may
    ' throw or ask with a message box (closed here), but none may miss a resource its designer reads.
    <Fact>
    Public Sub EveryFormIsBuiltWithItsResources()
        TestDb.Fresh()
        Dim tm As New Timer With {.Interval = 300}
        AddHandler tm.Tick, Sub() Array.ForEach(Application.OpenForms.Cast(Of Form).ToArray, Sub(f) f.Close())
        tm.Start()
        For Each t As Type In GetType(Module_main).Assembly.GetTypes()
            If GetType(Form).IsAssignableFrom(t) AndAlso Not t.IsAbstract AndAlso t.GetConstructor(Type.EmptyTypes) IsNot Nothing AndAlso t.Name <> "main" Then
                Try
                    CType(Activator.CreateInstance(t), Form).Dispose()
                Catch ex As Exception
                    Assert.False(TypeOf ex.InnerException Is Resources.MissingManifestResourceException, t.Name & ": " & ex.InnerException.Message)
                End Try
            End If
        Next
        tm.Stop()
    End Sub

End Class
