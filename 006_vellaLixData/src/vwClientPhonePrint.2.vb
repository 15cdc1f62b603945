Imports System

Namespace vellaLix.Data
    Partial Public Class vwClientPhonePrint
        Implements IDisposable

        ''' <summary>
        ''' Releases the unit of work the object was made on. The views it returned keep working:
        ''' each reads through a unit of work of its own.
        ''' </summary>
        Public Sub Dispose() Implements IDisposable.Dispose
            Session.Dispose()
        End Sub
    End Class
End Namespace
