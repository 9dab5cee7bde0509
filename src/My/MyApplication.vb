Namespace My

    Partial Friend Class MyApplication

        ''' <summary>
        ''' Mono's GDI text renderer sizes AutoSize labels, such as the last-error label, too short to
        ''' hold their text and then draws none, so text is drawn through GDI+ instead.
        ''' </summary>
        Protected Shared Shadows ReadOnly Property UseCompatibleTextRendering As Boolean
            Get
                Return True
            End Get
        End Property

    End Class

End Namespace
