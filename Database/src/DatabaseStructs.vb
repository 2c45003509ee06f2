''' <summary>
''' Record layouts for the database files. The trailing comments give the on-disk C declarations.
''' Char array fields have no fixed length here; the readers and writers set it.
''' </summary>
Public Class DatabaseStructs

    ''' <summary>
    ''' Airport carries its runways as a nested array of Runway records.
    ''' </summary>
    Structure Airport
        Dim id As Short
        ' short       id;
        Dim countryId As Short
        'short       countryId;
        Dim name() As Char
        'char        name[20];
        Dim campId As Short
        'short       campId;
        Dim objType As Byte
        'unsigned char  objType;
        Dim type As Byte
        'unsigned char  type;
        Dim x As Single
        'float       x;
        Dim y As Single
        'float       y;
        Dim z As Short
        'short       z;
        Dim uhf As Integer
        'int         uhf;
        Dim vhf As Integer
        'int         vhf;
        Dim tcnChnl As Short
        'short       tcnChnl;
        Dim tcnBand() As Char
        'char        tcnBand[10];
        Dim tcnCallsign As Short
        'short       tcnCallsign;
        Dim tcnRange As Short
        'short       tcnRange;
        Dim tcnType As Short
        'short       tcnType;
        Dim layout() As Char
        'char        layout[255];						
        Dim runway() As Runway
        Dim TL As Byte
        Dim Icao() As Char
        Dim Iata() As Char
    End Structure

    ''' <summary>
    ''' The five points are Single (4 bytes), but the annotated layout lists 8-byte doubles.
    ''' Likewise id is Short against an int. These field sizes do not match that layout byte for
    ''' byte.
    ''' </summary>
    Structure Area
        Dim id As Short           'int       id;					
        Dim TheaterId As Short    'short   TheaterId;
        Dim name() As Char        'char      name[20];						//unique
        Dim Point1_X As Single    'double Point1_X;
        Dim Point1_Y As Single    'double Point1_Y;
        Dim Point1_Z As Single    'double Point1_Z;
        Dim Point2_X As Single    'double Point2_X;
        Dim Point2_Y As Single    'double Point2_Y;
        Dim Point2_Z As Single    'double Point2_Z;
        Dim Point3_X As Single    'double Point3_X;
        Dim Point3_Y As Single    'double Point3_Y;
        Dim Point3_Z As Single    'double Point3_Z;
        Dim Point4_X As Single    'double Point4_X;
        Dim Point4_Y As Single    'double Point4_Y;
        Dim Point4_Z As Single    'double Point4_Z;
        Dim Point5_X As Single    'double Point5_X;
        Dim Point5_Y As Single    'double Point5_Y;
        Dim Point5_Z As Single    'double Point5_Z;
    End Structure

    ''' <summary>
    ''' On disk: 2 + 20 + 2 = 24 bytes.
    ''' </summary>
    Structure Country
        Dim id As Short           'short     id;
        Dim name() As Char        'char      name[20];
        Dim theaterId As Short    'short     theaterId;
    End Structure

    ''' <summary>
    ''' On disk: 1 + 30 + 1 + 1 + 4 + 4 + 11 = 52 bytes, with no padding between fields.
    ''' </summary>
    Structure FedInfo
        Dim Ignore As Byte        'unsigned char	Ignore;								//??
        Dim Name() As Char        'char		Name[30];							//+1
        Dim Shape As Byte         'unsigned char	Shape;								//0=Circle, 2=Square, 1=Triangle, 3=Diamond
        Dim Size As Byte          'unsigned char	Size;								//+1?
        Dim Lenght As Single      'float		Lenght;
        Dim Width As Single       'float		Width;
        Dim Color() As Char       'char		Color[11];							//+1
    End Structure

    Structure Runway
        Dim nr() As Char          'char        nr[3];
        Dim thressholdX As Single ' float       thressholdX;
        Dim thressholdY As Single ' float       thressholdY;
        Dim centerX As Single     ' float       centerX;
        Dim centerY As Single     ' float       centerY;
        Dim ilsFreq As Integer    ' int         ilsFreq;
        Dim coarse As Short       ' short       coarse;
        Dim toda As Short         ' short       toda;
        Dim lda As Short          ' short       lda;
        Dim width As Short        ' short       width;
    End Structure

    ''' <summary>
    ''' On disk: 2 + 2 + 20 + 20 + 20 + 60 + 4 + 4 + 2 + 8 + 8 + 4 * 4 = 166 bytes. The file puts
    ''' ThrSize after defLong and before height, which is not the order declared here.
    ''' </summary>
    Structure Theater
        Dim id As Short    'short    id;
        Dim base As Short  'short    base;						//base country
        Dim name() As Char   'char       name[20];					//theater name
        Dim NameIdx() As Char ' char       NameIdx[20];
        Dim Map() As Char   'char        Map[20];
        Dim location() As Char   'char        location[60];
        Dim defLat As Single     'float      defLat; default latitude
        Dim defLong As Single    'float      defLong;
        Dim height As Double     ' double     height;
        Dim ThrSize As Short     'short 	  ThrSize;
        Dim width As Double      ' double     width;
        Dim north As Single      'float	  north;
        Dim south As Single      'float	  south;
        Dim west As Single       'float	  west;
        Dim east As Single       'float	  east;
    End Structure
End Class
