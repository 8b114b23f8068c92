Imports System.IO
Imports PeltaNor.AppModule

''' <summary>
''' Master data for the SPK screens: buyers CL-000 (a registered user, password 050390) and CL-001; estates
''' PR-000 to PR-002 with a photo each (PR-001 two); criteria Harga (K-000, W 3, Cost) and Luas (K-001, W 2,
''' Benefit) with their sub-criteria. Choices(True) also stores CL-000's choices and ratings:
''' PR-000 Murah (1) / Kecil (1), PR-001 Sedang (2) / Besar (5), PR-002 Mahal (4) / Besar (5).
''' </summary>
Friend Module SpkData
    Public Function Photo() As Byte()
        Using stream As New MemoryStream(), picture As New Bitmap(8, 8)
            picture.Save(stream, Imaging.ImageFormat.Png)
            Return stream.ToArray()
        End Using
    End Function

    Public Sub Seed(withChoices As Boolean)
        Reset()
        Sql("INSERT INTO calon_pembeli (idcalonpembeli, namapembeli, tgllahir, usia, foto) VALUES ('CL-000', 'Budi', '1990-03-05', 36, @p0), ('CL-001', 'Sari', '1985-07-20', 41, @p0)", Photo())
        Sql("INSERT INTO user VALUES ('CL-000', 'CL-000', @p0, 'User Only', NULL)", AES_Encrypt("050390"))
        Sql("INSERT INTO perumahan VALUES ('PR-000', 'Griya Asri', 'Medan', 'Siap Huni', '36'), ('PR-001', 'Taman Sari', 'Binjai', 'Siap Huni', '45'), ('PR-002', 'Bukit Indah', 'Deli', 'Siap Bangun', '70')")
        Sql("INSERT INTO foto_rumah VALUES ('IMG-001', 'PR-000', @p0), ('IMG-002', 'PR-001', @p0), ('IMG-003', 'PR-001', @p0), ('IMG-004', 'PR-002', @p0)", Photo())
        Sql("INSERT INTO kriteria VALUES ('K-000', 'Harga', 3, 'Cost'), ('K-001', 'Luas', 2, 'Benefit')")
        Sql("INSERT INTO sub_kriteria VALUES ('SK-001', 'K-000', 'Murah', 1), ('SK-002', 'K-000', 'Sedang', 2), ('SK-003', 'K-000', 'Mahal', 4), ('SK-004', 'K-001', 'Kecil', 1), ('SK-005', 'K-001', 'Besar', 5)")
        If withChoices Then
            Sql("INSERT INTO spk VALUES ('SP-000', 'PR-000', 'K-000', 'SK-001', 'CL-000'), ('SP-001', 'PR-000', 'K-001', 'SK-004', 'CL-000'), " &
                "('SP-002', 'PR-001', 'K-000', 'SK-002', 'CL-000'), ('SP-003', 'PR-001', 'K-001', 'SK-005', 'CL-000'), " &
                "('SP-004', 'PR-002', 'K-000', 'SK-003', 'CL-000'), ('SP-005', 'PR-002', 'K-001', 'SK-005', 'CL-000'), " &
                "('SP-006', 'PR-000', 'K-000', 'SK-002', 'CL-001'), ('SP-007', 'PR-000', 'K-001', 'SK-005', 'CL-001')")
            Sql("INSERT INTO rating VALUES ('RT-000', '2026-01-01', 'CL-000', 'PR-000', 2), ('RT-001', '2026-01-01', 'CL-000', 'PR-001', 3), ('RT-002', '2026-01-01', 'CL-000', 'PR-002', 1)")
        End If
    End Sub
End Module
