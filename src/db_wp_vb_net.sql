CREATE TABLE alternatif (id_alternatif INTEGER PRIMARY KEY, nama_alternatif TEXT);
CREATE TABLE kriteria (id_kriteria INTEGER PRIMARY KEY, nama_kriteria TEXT, kepentingan INTEGER, costbenefit TEXT);
CREATE TABLE alternatif_kriteria (id_alternatif_kriteria INTEGER PRIMARY KEY, id_alternatif INTEGER, id_kriteria INTEGER, nilai DOUBLE);
INSERT INTO alternatif VALUES (1, 'Galaxy'), (2, 'Iphone'), (3, 'BB'), (4, 'Lumia');
INSERT INTO kriteria VALUES (1, 'Harga', 5, 'cost'), (2, 'Kualitas', 4, 'benefit'), (3, 'Fitur', 5, 'benefit'), (4, 'Populer', 3, 'benefit'), (5, 'Purna Jual', 2, 'benefit'), (6, 'Populer', 1, 'benefit');
INSERT INTO alternatif_kriteria (id_alternatif, id_kriteria, nilai) VALUES
(1, 1, 3500), (1, 2, 70), (1, 3, 10), (1, 4, 80), (1, 5, 3000), (1, 6, 36),
(2, 1, 4500), (2, 2, 90), (2, 3, 10), (2, 4, 60), (2, 5, 2500), (2, 6, 48),
(3, 1, 4000), (3, 2, 80), (3, 3, 9), (3, 4, 90), (3, 5, 2000), (3, 6, 48),
(4, 1, 4000), (4, 2, 70), (4, 3, 8), (4, 4, 50), (4, 5, 1500), (4, 6, 60);
