''' <summary>
''' Represents the AMI10410 device as an ami_modul. The constructor takes over an existing device's
''' fields and then sets its own identity and storage layout. show_me opens the dialog, and the
''' address, size and position properties read and write the storage bytes addressed (0, 32) through
''' (0, 36). show_me also stores the window in myfenster, which the as_address setter needs before
''' it can update a dialog.
''' </summary>
<Serializable()> _
Public Class ami10410
    Inherits ami_modul
    Sub New(ByVal olddevice As obdavio_device)
        MyBase.New()
        s_class = "6"
        s_label = olddevice.s_label
        ' Every assignment after this call overrides whatever copyfields writes into this
        ' instance.
        olddevice.copyfields(Me)
        s_name = "AMI10410:"
        i_treenode = 2
        Me.o_stoarage.sides = 0
        MyBase.o_stoarage.lenght1 = 40
        icon = 4
        hersteller = E_hersteller.goldnet

        mybild = My.Resources.AMI10410

    End Sub
    Public Overrides Function show_me() As Boolean
        Dim dialog As New dialog_ami10410
        dialog.myowner = Me

        set_mdi_client(dialog)

        ' Storage is loaded from the device only when it is not already selected. If that load
        ' fails, the dialog is disposed without being shown and False tells the caller that no
        ' window opened.
        If Not Me.o_stoarage.selected Then
            If Not MyBase.o_stoarage.load_from_device Then
                dialog.Dispose()
                Return False
            End If
        End If


        dialog.Show()

        myfenster = dialog
        Return True
    End Function
    Public Overrides Property as_address() As Byte
        Get
            Return Me.o_stoarage.get_byte(0, 32)
        End Get
        Set(ByVal value As Byte)
            Me.o_stoarage.set_byte(0, 32, value, True)


            ' While a dialog is open, the new address also becomes its AS list selection; for
            ' example, value 5 selects index 5.
            If Not myfenster Is Nothing Then
                Dim diag As dialog_ami10410


                diag = myfenster

                diag.cbox_as.SelectedIndex = value

            End If

        End Set
    End Property
    Public Overrides Property as_x_size() As Byte
        Get
            Return Me.o_stoarage.get_byte(0, 33)
        End Get
        Set(ByVal value As Byte)
            Me.o_stoarage.set_byte(0, 33, value, True)
        End Set
    End Property
    Public Overrides Property as_y_size() As Byte
        Get
            Return Me.o_stoarage.get_byte(0, 34)
        End Get
        Set(ByVal value As Byte)
            Me.o_stoarage.set_byte(0, 34, value, True)
        End Set
    End Property

    Public Overrides Property x_position() As Byte
        Get
            Return o_stoarage.get_byte(0, 35)


        End Get
        Set(ByVal value As Byte)
            Me.o_stoarage.set_byte(0, 35, value, True)

            ' Only the x setter marks the module as mounted.
            mounted = True


        End Set
    End Property
    Public Overrides Property y_position() As Byte
        Get
            Return o_stoarage.get_byte(0, 36)
        End Get
        Set(ByVal value As Byte)

            Me.o_stoarage.set_byte(0, 36, value, True)

        End Set
    End Property


    Public Overrides Sub standard()
        Me.o_stoarage.load_standard(Application.StartupPath & "\OBDAVIO Geraete\AMI\AMI10410\AMI10410.eep", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer", "leer")
    End Sub


    Protected Overrides Sub sn_aendern(ByVal sn_neu As String)

        If o_stoarage.b_selected Then
            Me.o_stoarage.alles_geaendert()
        End If

    End Sub


End Class
