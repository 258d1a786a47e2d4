''' <summary>
''' Holds the state that the rest of the program reads and writes directly: three shared structure
''' values for knot data, program control and drawing, a settings record with a fixed layout, a
''' language list and two constant string tables. There are no methods here, so any code may read or
''' change these members in any order. Knot and Matrice are coupled. In the Knot records whose
''' fourth entry is "3", the third entry is the Matrice index where a block of equal-width rows
''' begins, and each block has twice the record's second number in rows: 106 plus 2 × 9 gives the
''' next start, 124. Adding or removing a Matrice row before a block therefore shifts every later
''' start index, and the last start, 254, equals the length of Matrice.
''' </summary>
Module RKnotBuilderGlobal
    '*********** ROPE KNOT BUILDER  25 octobre 2009 *********
    'Données Générales *******************************************

    Public Amp As Integer '''nombre
    ''' <summary>
    ''' Declared Const, so its value is put into each expression that uses it when the program is
    ''' compiled, and no code can change it while the program runs.
    ''' </summary>
    Public Const EpaisseurCadre As Integer = 2
    ''' <summary>
    ''' ZTC, ZTR and ZTD are structure values that live for the whole program. Their array members
    ''' stay Nothing until they are sized with ReDim.
    ''' </summary>
    Public ZTC As GestionNoeud
    ''' <summary>
    ''' ZTR is one shared value. Copying ZTR into a local variable and changing the local leaves
    ''' this field untouched, while writing ZTR.Reponse or any other member directly updates the
    ''' shared value.
    ''' </summary>
    Public ZTR As GestionRKnotBuilder
    ''' <summary>
    ''' ZTD starts with every Integer member at 0 and DessinMatrice at False, so code that reads
    ''' these before anything sets them sees those defaults and raises no error.
    ''' </summary>
    Public ZTD As GestionDessin

    ''' <summary>
    ''' The upper bound is 1, so each of these arrays has two entries, 0 and 1.
    ''' </summary>
    Public Info(1) As String   ' dessin3Ddraw
    ''' <summary>
    ''' Both entries of Info and Info1 start as Nothing, not as empty strings, so reading Length on
    ''' one before it is assigned raises a NullReferenceException.
    ''' </summary>
    Public Info1(1) As String   'dessin3Ddraw
    ''' <summary>
    ''' Being a structure, Information is copied whole when assigned to another variable. Changes
    ''' made to the copy do not reach this field until it is assigned back.
    ''' </summary>
    Public Information As Config
    ''' <summary>
    ''' Seven culture names of five characters each are written back to back, so the n-th name
    ''' starts at character 5n; for example, "es-ES" starts at 10. Any name added must also be
    ''' exactly five characters, or every later position moves.
    ''' </summary>
    Public ListeLangues As String = "fr-FRen-USes-ESde-DEit-ITpt-PTnl-NL"
    ''' <summary>
    ''' This String array is separate from the Integer array ZTC.CodeHP1 of the same name.
    ''' </summary>
    Public CodeHP1() As String

    ''' <summary>
    ''' Each record takes four entries, so record k sits at indices 4k to 4k+3. The 172 entries hold
    ''' 43 records, and the first record is left empty so that real records start at index 4.
    ''' </summary>
    Public Knot() As String = New String(171) {"", "", "", "", "17", "4", "", "0", "8", "5", "", "0", "5", "8", "", "0", "13", "21", "", "0", "8", "13", "", "0", "13", "8", "", "0", _
                                "21", "13", "", "0", "12", "7", "", "0", "15", "8", "10011001101000", _
                                "1", "11", "7", "1001100110", "1", "19", "11", "110001110100011100", "1", "11", "9", "0011100011", _
                                "1", "13", "8", "110011001100", "1", "13", "8", "111000111000", _
                                "1", "9", "11", "00010111", "1", "11", "8", "0011001100", _
                                "1", "5", "7", "0011", "1", "7", "10", "000111", _
                                "1", "9", "10", "00001111", "1", "8", "13", "0110110", "1", "", "", "", "1", "", "", "", "1", "17", "12", "011100011100011100011100", "2", "11", "9", "100011100011100011", "2", "17", "6", "001100110011", "2", "13", "9", "001101001101001101", "2", "17", "10", "01101011010110101101", _
                                "2", "17", "14", "1001101011001010011010110010", "2", "", "", "", "2", "", "", "", "2", "", "", "", "2", "", "", "", "2", "14", "15", "0", "3", "17", "15", "30", "3", "19", "16", "60", "3", "13", _
                                "9", "106", "3", "17", "10", "124", "3", "17", "10", "144", "3", "22", "15", "164", "3", "16", "9", "194", "3", "31", "21", "212", "3", "", "", "254", "3"}

    ''' <summary>
    ''' Each row holds the values 0, 1 and 2, separated by single spaces. All rows of one block have
    ''' the same width.
    ''' </summary>
    Public Matrice() As String = New String(253) { _
        "2 0 2 1 2 0 2 0 2 1 2 0 2", _
        "1 2 0 2 0 2 1 2 0 2 0 2 1", _
        "2 0 2 1 2 0 2 0 2 1 2 0 2", _
        "0 2 1 2 1 2 0 2 1 2 1 2 0", _
        "2 1 2 0 2 1 2 1 2 0 2 1 2", _
        "0 2 1 2 1 2 0 2 1 2 1 2 0", _
        "2 0 2 1 2 0 2 0 2 1 2 0 2", _
        "1 2 0 2 0 2 1 2 0 2 0 2 1", _
        "2 0 2 1 2 0 2 0 2 1 2 0 2", _
        "0 2 1 2 1 2 0 2 1 2 1 2 0", _
        "2 1 2 0 2 1 2 1 2 0 2 1 2", _
        "0 2 1 2 1 2 0 2 1 2 1 2 0", _
        "2 0 2 1 2 0 2 0 2 1 2 0 2", _
        "1 2 0 2 0 2 1 2 0 2 0 2 1", _
        "2 0 2 1 2 0 2 0 2 1 2 0 2", _
        "0 2 1 2 1 2 0 2 1 2 1 2 0", _
        "2 1 2 0 2 1 2 1 2 0 2 1 2", _
        "0 2 1 2 1 2 0 2 1 2 1 2 0", _
        "2 0 2 1 2 0 2 0 2 1 2 0 2", _
        "1 2 0 2 0 2 1 2 0 2 0 2 1", _
        "2 0 2 1 2 0 2 0 2 1 2 0 2", _
        "0 2 1 2 1 2 0 2 1 2 1 2 0", _
        "2 1 2 0 2 1 2 1 2 0 2 1 2", _
        "0 2 1 2 1 2 0 2 1 2 1 2 0", _
        "2 0 2 1 2 0 2 0 2 1 2 0 2", _
        "1 2 0 2 0 2 1 2 0 2 0 2 1", _
        "2 0 2 1 2 0 2 0 2 1 2 0 2", _
        "0 2 1 2 1 2 0 2 1 2 1 2 0", _
        "2 1 2 0 2 1 2 1 2 0 2 1 2", _
        "0 2 1 2 1 2 0 2 1 2 1 2 0", _
        "2 1 2 0 2 1 2 1 2 0 2 1 2 1 2 0", _
        "1 2 0 2 0 2 1 2 0 2 0 2 1 2 0 2", _
        "2 0 2 1 2 0 2 0 2 1 2 0 2 0 2 1", _
        "1 2 0 2 0 2 1 2 0 2 0 2 1 2 0 2", _
        "2 1 2 0 2 1 2 1 2 0 2 1 2 1 2 0", _
        "0 2 1 2 1 2 0 2 1 2 1 2 0 2 1 2", _
        "2 1 2 0 2 1 2 1 2 0 2 1 2 1 2 0", _
        "1 2 0 2 0 2 1 2 0 2 0 2 1 2 0 2", _
        "2 0 2 1 2 0 2 0 2 1 2 0 2 0 2 1", _
        "1 2 0 2 0 2 1 2 0 2 0 2 1 2 0 2", _
        "2 1 2 0 2 1 2 1 2 0 2 1 2 1 2 0", _
        "0 2 1 2 1 2 0 2 1 2 1 2 0 2 1 2", _
        "2 1 2 0 2 1 2 1 2 0 2 1 2 1 2 0", _
        "1 2 0 2 0 2 1 2 0 2 0 2 1 2 0 2", _
        "2 0 2 1 2 0 2 0 2 1 2 0 2 0 2 1", _
        "1 2 0 2 0 2 1 2 0 2 0 2 1 2 0 2", _
        "2 1 2 0 2 1 2 1 2 0 2 1 2 1 2 0", _
        "0 2 1 2 1 2 0 2 1 2 1 2 0 2 1 2", _
        "2 1 2 0 2 1 2 1 2 0 2 1 2 1 2 0", _
        "1 2 0 2 0 2 1 2 0 2 0 2 1 2 0 2", _
        "2 0 2 1 2 0 2 0 2 1 2 0 2 0 2 1", _
        "1 2 0 2 0 2 1 2 0 2 0 2 1 2 0 2", _
        "2 1 2 0 2 1 2 1 2 0 2 1 2 1 2 0", _
        "0 2 1 2 1 2 0 2 1 2 1 2 0 2 1 2", _
        "2 1 2 0 2 1 2 1 2 0 2 1 2 1 2 0", _
        "1 2 0 2 0 2 1 2 0 2 0 2 1 2 0 2", _
        "2 0 2 1 2 0 2 0 2 1 2 0 2 0 2 1", _
        "1 2 0 2 0 2 1 2 0 2 0 2 1 2 0 2", _
        "2 1 2 0 2 1 2 1 2 0 2 1 2 1 2 0", _
        "0 2 1 2 1 2 0 2 1 2 1 2 0 2 1 2", _
        "2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1", _
        "0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2", _
        "2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0", _
        "0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2", _
        "2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1", _
        "0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2", _
        "2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0", _
        "0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2", _
        "2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1", _
        "0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2", _
        "2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0", _
        "0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2", _
        "2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1", _
        "0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2", _
        "2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0", _
        "0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2", _
        "2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1", _
        "0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2", _
        "2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0", _
        "0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2", _
        "2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1", _
        "0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2", _
        "2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0", _
        "0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2", _
        "2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1", _
        "0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2", _
        "2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0", _
        "0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2", _
        "2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1", _
        "0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2", _
        "2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0", _
        "0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2", _
        "Ne sert à rien juste remplir le vide suite à chgt", _
        "", _
        "", _
        "", _
        "", _
        "", _
        "", _
        "", _
        "", _
        "", _
        "", _
        "", _
        "", _
        "par un noeud plus petit jusque là", _
        "2 0 2 1 2 1 2 0 2 0 2 0", _
        "0 2 0 2 1 2 0 2 0 2 0 2", _
        "2 0 2 1 2 1 2 1 2 1 2 1", _
        "0 2 0 2 1 2 0 2 1 2 1 2", _
        "2 0 2 1 2 1 2 0 2 1 2 1", _
        "0 2 0 2 1 2 0 2 0 2 0 2", _
        "2 0 2 1 2 1 2 0 2 0 2 0", _
        "0 2 0 2 1 2 0 2 0 2 0 2", _
        "2 0 2 1 2 1 2 1 2 1 2 1", _
        "0 2 0 2 1 2 0 2 1 2 1 2", _
        "2 0 2 1 2 1 2 0 2 1 2 1", _
        "0 2 0 2 1 2 0 2 0 2 0 2", _
        "2 0 2 1 2 1 2 0 2 0 2 0", _
        "0 2 0 2 1 2 0 2 0 2 0 2", _
        "2 0 2 1 2 1 2 1 2 1 2 1", _
        "0 2 0 2 1 2 0 2 1 2 1 2", _
        "2 0 2 1 2 1 2 0 2 1 2 1", _
        "0 2 0 2 1 2 0 2 0 2 0 2", _
        "2 1 2 1 2 0 2 1 2 0 2 1 2 1 2 0", _
        "1 2 0 2 1 2 0 2 1 2 1 2 0 2 1 2", _
        "2 1 2 0 2 1 2 1 2 0 2 1 2 0 2 1", _
        "0 2 1 2 1 2 0 2 1 2 0 2 1 2 1 2", _
        "2 1 2 0 2 1 2 0 2 1 2 1 2 0 2 1", _
        "0 2 1 2 0 2 1 2 1 2 0 2 1 2 0 2", _
        "2 0 2 1 2 1 2 0 2 1 2 0 2 1 2 1", _
        "1 2 1 2 0 2 1 2 0 2 1 2 1 2 0 2", _
        "2 0 2 1 2 0 2 1 2 1 2 0 2 1 2 0", _
        "1 2 0 2 1 2 1 2 0 2 1 2 0 2 1 2", _
        "2 1 2 1 2 0 2 1 2 0 2 1 2 1 2 0", _
        "1 2 0 2 1 2 0 2 1 2 1 2 0 2 1 2", _
        "2 1 2 0 2 1 2 1 2 0 2 1 2 0 2 1", _
        "0 2 1 2 1 2 0 2 1 2 0 2 1 2 1 2", _
        "2 1 2 0 2 1 2 0 2 1 2 1 2 0 2 1", _
        "0 2 1 2 0 2 1 2 1 2 0 2 1 2 0 2", _
        "2 0 2 1 2 1 2 0 2 1 2 0 2 1 2 1", _
        "1 2 1 2 0 2 1 2 0 2 1 2 1 2 0 2", _
        "2 0 2 1 2 0 2 1 2 1 2 0 2 1 2 0", _
        "1 2 0 2 1 2 1 2 0 2 1 2 0 2 1 2", _
        "2 1 2 1 2 1 2 0 2 0 2 1 2 1 2 1", _
        "0 2 0 2 1 2 1 2 1 2 0 2 0 2 1 2", _
        "2 1 2 0 2 0 2 1 2 1 2 1 2 0 2 0", _
        "1 2 1 2 1 2 0 2 0 2 1 2 1 2 1 2", _
        "2 0 2 1 2 1 2 1 2 0 2 0 2 1 2 1", _
        "1 2 0 2 0 2 1 2 1 2 1 2 0 2 0 2", _
        "2 1 2 1 2 0 2 0 2 1 2 1 2 1 2 0", _
        "0 2 1 2 1 2 1 2 0 2 0 2 1 2 1 2", _
        "2 0 2 0 2 1 2 1 2 1 2 0 2 0 2 1", _
        "1 2 1 2 0 2 0 2 1 2 1 2 1 2 0 2", _
        "2 1 2 1 2 1 2 0 2 0 2 1 2 1 2 1", _
        "0 2 0 2 1 2 1 2 1 2 0 2 0 2 1 2", _
        "2 1 2 0 2 0 2 1 2 1 2 1 2 0 2 0", _
        "1 2 1 2 1 2 0 2 0 2 1 2 1 2 1 2", _
        "2 0 2 1 2 1 2 1 2 0 2 0 2 1 2 1", _
        "1 2 0 2 0 2 1 2 1 2 1 2 0 2 0 2", _
        "2 1 2 1 2 0 2 0 2 1 2 1 2 1 2 0", _
        "0 2 1 2 1 2 1 2 0 2 0 2 1 2 1 2", _
        "2 0 2 0 2 1 2 1 2 1 2 0 2 0 2 1", _
        "1 2 1 2 0 2 0 2 1 2 1 2 1 2 0 2", _
        "2 1 2 1 2 0 2 0 2 1 2 1 2 1 2 0 2 0 2 1 2", _
        "0 2 1 2 1 2 1 2 0 2 0 2 1 2 1 2 1 2 0 2 0", _
        "2 0 2 0 2 1 2 1 2 1 2 0 2 0 2 1 2 1 2 1 2", _
        "1 2 1 2 0 2 0 2 1 2 1 2 1 2 0 2 0 2 1 2 1", _
        "2 1 2 1 2 1 2 0 2 0 2 1 2 1 2 1 2 0 2 0 2", _
        "0 2 0 2 1 2 1 2 1 2 0 2 0 2 1 2 1 2 1 2 0", _
        "2 1 2 0 2 0 2 1 2 1 2 1 2 0 2 0 2 1 2 1 2", _
        "1 2 1 2 1 2 0 2 0 2 1 2 1 2 1 2 0 2 0 2 1", _
        "2 0 2 1 2 1 2 1 2 0 2 0 2 1 2 1 2 1 2 0 2", _
        "1 2 0 2 0 2 1 2 1 2 1 2 0 2 0 2 1 2 1 2 1", _
        "2 1 2 1 2 0 2 0 2 1 2 1 2 1 2 0 2 0 2 1 2", _
        "0 2 1 2 1 2 1 2 0 2 0 2 1 2 1 2 1 2 0 2 0", _
        "2 0 2 0 2 1 2 1 2 1 2 0 2 0 2 1 2 1 2 1 2", _
        "1 2 1 2 0 2 0 2 1 2 1 2 1 2 0 2 0 2 1 2 1", _
        "2 1 2 1 2 1 2 0 2 0 2 1 2 1 2 1 2 0 2 0 2", _
        "0 2 0 2 1 2 1 2 1 2 0 2 0 2 1 2 1 2 1 2 0", _
        "2 1 2 0 2 0 2 1 2 1 2 1 2 0 2 0 2 1 2 1 2", _
        "1 2 1 2 1 2 0 2 0 2 1 2 1 2 1 2 0 2 0 2 1", _
        "2 0 2 1 2 1 2 1 2 0 2 0 2 1 2 1 2 1 2 0 2", _
        "1 2 0 2 0 2 1 2 1 2 1 2 0 2 0 2 1 2 1 2 1", _
        "2 1 2 1 2 0 2 0 2 1 2 1 2 1 2 0 2 0 2 1 2", _
        "0 2 1 2 1 2 1 2 0 2 0 2 1 2 1 2 1 2 0 2 0", _
        "2 0 2 0 2 1 2 1 2 1 2 0 2 0 2 1 2 1 2 1 2", _
        "1 2 1 2 0 2 0 2 1 2 1 2 1 2 0 2 0 2 1 2 1", _
        "2 1 2 1 2 1 2 0 2 0 2 1 2 1 2 1 2 0 2 0 2", _
        "0 2 0 2 1 2 1 2 1 2 0 2 0 2 1 2 1 2 1 2 0", _
        "2 1 2 0 2 0 2 1 2 1 2 1 2 0 2 0 2 1 2 1 2", _
        "1 2 1 2 1 2 0 2 0 2 1 2 1 2 1 2 0 2 0 2 1", _
        "2 0 2 1 2 1 2 1 2 0 2 0 2 1 2 1 2 1 2 0 2", _
        "1 2 0 2 0 2 1 2 1 2 1 2 0 2 0 2 1 2 1 2 1", _
        "2 1 2 0 2 1 2 0 2 1 2 0 2 1 2", _
        "0 2 0 2 0 2 0 2 0 2 0 2 0 2 0", _
        "2 1 2 1 2 1 2 1 2 1 2 1 2 1 2", _
        "0 2 0 2 0 2 0 2 0 2 0 2 0 2 0", _
        "2 1 2 0 2 1 2 0 2 1 2 0 2 1 2", _
        "0 2 1 2 1 2 1 2 1 2 1 2 1 2 0", _
        "2 1 2 0 2 1 2 0 2 1 2 0 2 1 2", _
        "0 2 0 2 0 2 0 2 0 2 0 2 0 2 0", _
        "2 1 2 1 2 1 2 1 2 1 2 1 2 1 2", _
        "0 2 0 2 0 2 0 2 0 2 0 2 0 2 0", _
        "2 1 2 0 2 1 2 0 2 1 2 0 2 1 2", _
        "0 2 1 2 1 2 1 2 1 2 1 2 1 2 0", _
        "2 1 2 0 2 1 2 0 2 1 2 0 2 1 2", _
        "0 2 0 2 0 2 0 2 0 2 0 2 0 2 0", _
        "2 1 2 1 2 1 2 1 2 1 2 1 2 1 2", _
        "0 2 0 2 0 2 0 2 0 2 0 2 0 2 0", _
        "2 1 2 0 2 1 2 0 2 1 2 0 2 1 2", _
        "0 2 1 2 1 2 1 2 1 2 1 2 1 2 0", _
        "2 1 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 1 2 0", _
        "1 2 0 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 0 2 1 2", _
        "2 1 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 1 2 0", _
        "1 2 0 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 0 2 1 2", _
        "2 1 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 1 2 0", _
        "1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2", _
        "2 1 2 0 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 0 2 1 2 0", _
        "1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2", _
        "2 1 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 1 2 0", _
        "1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2", _
        "2 1 2 0 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 0 2 1 2 0", _
        "1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2", _
        "2 1 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 1 2 0", _
        "1 2 0 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 0 2 1 2", _
        "2 1 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 1 2 0", _
        "1 2 0 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 0 2 1 2", _
        "2 1 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 1 2 0", _
        "1 2 0 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 0 2 1 2", _
        "2 1 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 1 2 0", _
        "1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2", _
        "2 1 2 0 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 0 2 1 2 0", _
        "1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2", _
        "2 1 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 1 2 0", _
        "1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2", _
        "2 1 2 0 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 0 2 1 2 0", _
        "1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2", _
        "2 1 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 1 2 0", _
        "1 2 0 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 0 2 1 2", _
        "2 1 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 1 2 0", _
        "1 2 0 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 0 2 1 2", _
        "2 1 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 1 2 0", _
        "1 2 0 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 0 2 1 2", _
        "2 1 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 1 2 0", _
        "1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2", _
        "2 1 2 0 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 0 2 1 2 0", _
        "1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2", _
        "2 1 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 1 2 0", _
        "1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2", _
        "2 1 2 0 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 0 2 1 2 0", _
        "1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2 0 2 1 2", _
        "2 1 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 0 2 1 2 0", _
        "1 2 0 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 1 2 0 2 1 2"}



#Region "variables Handles"


    ''' <summary>
    ''' The VBFixedString lengths fix each string's size when the structure is read or written with
    ''' the Visual Basic file functions. Changing a length, a field type or the field order
    ''' therefore changes the record layout, and a record stored before the change no longer lines
    ''' up.
    ''' </summary>
    Public Structure Config
        ''' <summary>
        ''' The offsets below count one byte per fixed-string character, which is how the structure
        ''' reaches its total. LicenceNom fills bytes 0 to 31. A longer value is cut to 32
        ''' characters when written, and a shorter one comes back padded with spaces, so a value
        ''' read back needs trimming before it is compared.
        ''' </summary>
        <VBFixedString(32)> Dim LicenceNom As String
        <VBFixedString(32)> Dim LicencePrenom As String
        ''' <summary>
        ''' LicenceEmail takes 64 characters at offset 64, twice the width of the name fields around
        ''' it, so it ends at byte 127 and NomPC1 begins at 128.
        ''' </summary>
        <VBFixedString(64)> Dim LicenceEmail As String
        <VBFixedString(32)> Dim NomPC1 As String
        ''' <summary>
        ''' LicenceCode runs from offset 160 to 207. The 16 characters of Libre0 that follow bring
        ''' the next field, NomPC2, to offset 224.
        ''' </summary>
        <VBFixedString(48)> Dim LicenceCode As String
        <VBFixedString(16)> Dim Libre0 As String
        <VBFixedString(32)> Dim NomPC2 As String
        <VBFixedString(32)> Dim NomPC3 As String
        ''' <summary>
        ''' The four font fields each take 32 characters and together cover offsets 288 to 415.
        ''' </summary>
        <VBFixedString(32)> Dim FontLstResultat As String
        <VBFixedString(32)> Dim FonttxtEdition As String
        <VBFixedString(32)> Dim FonttxtResultat As String
        <VBFixedString(32)> Dim FontlstRowCol As String
        ''' <summary>
        ''' Ctrl covers bytes 416 to 423, so RepertoireTravail starts at 424.
        ''' </summary>
        <VBFixedString(8)> Dim Ctrl As String
        ''' <summary>
        ''' RepertoireTravail spans offsets 424 to 935. A folder path longer than 512 characters
        ''' loses its tail when the record is written, and the value read back carries trailing
        ''' spaces.
        ''' </summary>
        <VBFixedString(512)> Dim RepertoireTravail As String
        ''' <summary>
        ''' Libre1 only pads the layout. A new field can take its space by shortening Libre1 by the
        ''' same number of bytes, which keeps the total at 1024.
        ''' </summary>
        <VBFixedString(21)> Dim Libre1 As String
        ''' <summary>
        ''' These Byte fields hold only 0 to 255. Converting a larger or negative value into one
        ''' raises an OverflowException unless integer overflow checks are turned off.
        ''' </summary>
        Dim PdfFormat As Byte
        ''' <summary>
        ''' PdfFormat sits at offset 957, just after the 21 characters of Libre1, and each Byte
        ''' takes one offset, so pdfOrientation is at 958 and PdfLance at 959.
        ''' </summary>
        Dim pdfOrientation As Byte
        Dim PdfLance As Byte
        ''' <summary>
        ''' Taille1 to Taille4 take offsets 960 to 963, and Style1 to Style4 take 964 to 967.
        ''' </summary>
        Dim Taille1 As Byte
        Dim Taille2 As Byte
        Dim Taille3 As Byte
        Dim Taille4 As Byte
        Dim Style1 As Byte
        Dim Style2 As Byte
        Dim Style3 As Byte
        Dim Style4 As Byte
        ''' <summary>
        ''' TypDemarrage through MaxSauvegarde occupy offsets 968 to 973, with Langage at 970 and
        ''' MaxSauvegarde at 973.
        ''' </summary>
        Dim TypDemarrage As Byte
        Dim RKnotImage As Byte
        Dim Langage As Byte
        Dim PleinEcran As Byte
        Dim RangSauvegarde As Byte
        Dim MaxSauvegarde As Byte

        ''' <summary>
        ''' The six Bytes from TypNotation to LongCroiseMax fill offsets 974 to 979. This brings the
        ''' Byte count to 23 and ends the block exactly where CouleurFond begins, at 980.
        ''' </summary>
        Dim TypNotation As Byte
        Dim Quadrillage As Byte
        Dim LongCroise As Byte
        Dim LargeurCroise As Byte
        Dim LargeurTrait As Byte
        Dim LongCroiseMax As Byte

        ''' <summary>
        ''' Colours are kept as 4-byte Integers. They sit after the Byte fields, so their offsets
        ''' depend on the exact count of Bytes above them.
        ''' </summary>
        Dim CouleurFond As Integer
        ''' <summary>
        ''' Each colour after CouleurFond is four bytes further on: Couleur2Over at 984,
        ''' Couleur2Under at 988, CouleurTrait at 992, Couleur1Over at 996 and Couleur1Under at
        ''' 1000.
        ''' </summary>
        Dim Couleur2Over As Integer
        Dim Couleur2Under As Integer
        Dim CouleurTrait As Integer
        Dim Couleur1Over As Integer
        Dim Couleur1Under As Integer
        ''' <summary>
        ''' Libre2 fills bytes 1004 to 1007 and carries no setting of its own. A field put in its
        ''' place must still take exactly four bytes, or the widths after it move.
        ''' </summary>
        <VBFixedString(4)> Dim Libre2 As String       ' Bon type ici 4 ca fait 16 octets qui tombe juste  
        ''' <summary>
        ''' LargeurCol1, LargeurCol2 and LargeurCol3 start at offsets 1008, 1012 and 1016.
        ''' </summary>
        Dim LargeurCol1 As Integer    ' Bon type ici 4 car VB.NET pas de Integer = 16 bits
        Dim LargeurCol2 As Integer    ' commentaire ci dessus
        Dim LargeurCol3 As Integer    ' commentaire ci dessus
        ''' <summary>
        ''' LargeurlstRowCol takes the last four bytes, 1020 to 1023, which closes the record at
        ''' 1024. Any field added after it makes the record longer than that.
        ''' </summary>
        Dim LargeurlstRowCol As Integer
    End Structure

    'Groupe Dessin
    Public Structure GestionDessin
        ''' <summary>
        ''' Copying a GestionDessin value copies X, Y and its other arrays only as references, so
        ''' the copy and ZTD still share the same elements while their Integer members are separate.
        ''' Nothing here keeps X and Y the same length, because each is sized on its own.
        ''' </summary>
        Dim X() As Integer
        Dim Y() As Integer
        ''' <summary>
        ''' XNbD, XNbF, YNbD and YNbF are plain Integers with no link to the array bounds, and
        ''' nothing in the structure keeps them within the sizes of X and Y.
        ''' </summary>
        Dim XNbD As Integer
        Dim XNbF As Integer
        Dim YNbD As Integer
        Dim YNbF As Integer
        ''' <summary>
        ''' XCar and YCar, like Rang and Colonne below, stay Nothing until they are sized, so taking
        ''' their Length or UBound before that fails.
        ''' </summary>
        Dim XCar() As Integer
        Dim YCar() As Integer
        Dim NumPinD As Integer
        Dim NumPinF As Integer
        Dim Rang() As Integer
        Dim Colonne() As Integer
        Dim ToucheClavier As Integer
        Dim EtatSouris As Integer
        Dim Indic As Integer
        Dim RetourArriere As Integer
        ''' <summary>
        ''' DessinMatrice is the only Boolean in the structure and starts False. SansCroisement
        ''' below is an Integer, so it can hold values other than 0 and 1.
        ''' </summary>
        Dim DessinMatrice As Boolean
        Dim SansCroisement As Integer
    End Structure

    ' Groupe Noeud
    Public Structure GestionNoeud
        ''' <summary>
        ''' Copying a GestionNoeud value duplicates its scalar members but shares its arrays, so
        ''' changing an element through the copy also changes it in ZTC.
        ''' </summary>
        Dim C As Integer
        ''' <summary>
        ''' Code elsewhere reaches this array as ZTC.CodeHP1. An unqualified CodeHP1 resolves to the
        ''' module's String array instead, and the two cannot be assigned to each other without
        ''' converting each element.
        ''' </summary>
        Dim CodeHP1() As Integer
        Dim Complementaire() As Integer
        Dim Copie() As String
        Dim DeltaP As Integer
        Dim DeltaC As Integer
        Dim Indicateur As Integer
        Dim IndexEditionHP As Integer
        Dim IndexNumber() As Integer
        Dim Info As Integer
        Dim MoinsLB As Integer
        Dim NbFreeRun As Integer
        Dim NoeudIncomplet As Integer
        Dim PasAPasFini As Integer
        Dim Periodique() As Integer
        Dim Pins() As Integer
        Dim Pgcd As Integer
        Dim PlusLB As Integer
        Dim PostIt As Integer
        Dim RangHP() As Integer
        Dim TrameLR() As Integer
        Dim TrameRL() As Integer
        ''' <summary>
        ''' TrameNiRL and TrameNiLR are two-dimensional. ReDim Preserve on them may change only the
        ''' last dimension, so growing the first dimension needs a new array and an explicit copy.
        ''' </summary>
        Dim TrameNiRL(,) As Integer
        Dim TrameNiLR(,) As Integer
        Dim TypeKnot As Integer
        ''' <summary>
        ''' Bight, Lead and the counters below are 64-bit Long values. Assigning one of them to an
        ''' Integer member such as TypeKnot overflows once the value passes 2,147,483,647.
        ''' </summary>
        Dim Bight As Long
        Dim ControlPGCD As Long
        Dim CptOver As Long
        Dim CptTotal As Long
        Dim CptPourSauvegarde As Long
        Dim Lead As Long
        ''' <summary>
        ''' PinStep is the only Long array here, while Pins beside it holds Integers, so copying
        ''' from PinStep into Pins narrows each value and can overflow.
        ''' </summary>
        Dim PinStep() As Long
        Dim BightChaine As String
        Dim CodeHP1Chaine As String
        Dim CodeHP1Tiret As String
        Dim Ecriture As String
        Dim EcritureInverse As String
        Dim LeadChaine As String
        ''' <summary>
        ''' This is separate storage from the module-level table of the same name, and an
        ''' unqualified Matrice still means the table. Assigning the table to ZTC.Matrice shares one
        ''' array, so writing an element through ZTC.Matrice changes the table too.
        ''' </summary>
        Dim Matrice() As String
        Dim NomRKnot As String
        Dim Resultat() As String
        ''' <summary>
        ''' Assigning ZTC.Matrice to SauvMatrice stores a second reference to the same array, not a
        ''' copy. Only a cloned or copied array keeps its rows when elements of Matrice later
        ''' change.
        ''' </summary>
        Dim SauvMatrice() As String
        ''' <summary>
        ''' Colonne here holds Strings, while GestionDessin.Colonne holds Integers. The qualifier,
        ''' ZTC or ZTD, decides which one is meant.
        ''' </summary>
        Dim Colonne() As String
        Dim Row() As String
        Dim NomDesNoeuds() As String
        ''' <summary>
        ''' TableDesC is also two-dimensional, so the same ReDim Preserve rule applies as for
        ''' TrameNiRL.
        ''' </summary>
        Dim TableDesC(,) As Integer
        Dim x1 As Integer
        Dim y1 As Integer
        Dim x2 As Integer
        Dim y2 As Integer
        ''' <summary>
        ''' Each cell holds a value from 0 to 255, so storing a negative or larger value raises an
        ''' OverflowException unless overflow checks are off.
        ''' </summary>
        Dim ColumnRang(,) As Byte
        ''' <summary>
        ''' Zoom starts at 0. Dividing a nonzero Double by it before it is set gives Infinity, and
        ''' dividing zero by it gives NaN, with no exception.
        ''' </summary>
        Dim Zoom As Double
    End Structure
    ' Groupe RKnotBuilder
    Public Structure GestionRKnotBuilder
        ''' <summary>
        ''' DebutThread and the other Integers start at 0. Compteur, CompteurInv, Item, Gestion and
        ''' Lecture stay Nothing until sized, and a copy of the structure shares them.
        ''' </summary>
        Dim DebutThread As Integer
        Dim Indicateurlst As Integer
        Dim Indicateurtxt As Integer
        ''' <summary>
        ''' Inside this structure, Information means this Integer. The module-level settings record
        ''' with the same name is a Config.
        ''' </summary>
        Dim Information As Integer
        Dim Reponse As Integer
        ''' <summary>
        ''' Compteur, CompteurInv and Item hold Bytes, so an element incremented past 255 raises an
        ''' OverflowException unless overflow checks are off.
        ''' </summary>
        Dim Compteur() As Byte
        Dim CompteurInv() As Byte
        Dim Item() As Byte
        ''' <summary>
        ''' SansModif is a Byte, not a Boolean, so it can hold any value from 0 to 255.
        ''' </summary>
        Dim SansModif As Byte
        Dim Gestion() As String
        Dim Lecture() As String
        Dim NomFichierSauv As String
        Dim NomTabDessin As String
    End Structure


#End Region
End Module
