' Stand-in for the suite's monitor detail form: this screen only hands it the connection.

Namespace FrmMonitor

    Public Class mFrmモニター明細
        Inherits Form

        Public gcnnMate As OracleConnection
    End Class

End Namespace
