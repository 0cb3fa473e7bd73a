-- Stand-in for the host program's database: the two tables that the module reads, with a few rows.
CREATE TABLE Critere (id INTEGER PRIMARY KEY, nom TEXT NOT NULL);
CREATE TABLE FournMag (id INTEGER PRIMARY KEY, raison_sociale TEXT NOT NULL, type INTEGER NOT NULL);
INSERT INTO Critere VALUES (1, 'Saison'), (2, 'Marque'), (3, 'Collection');
INSERT INTO FournMag VALUES (10, 'Fournisseur Nord', 1), (20, 'Magasin Web', 2), (30, 'Boutique Centre', 2);
