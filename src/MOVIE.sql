CREATE TABLE movie (Code INTEGER PRIMARY KEY, FilmName TEXT, Director TEXT, Country TEXT, Rented BOOLEAN, Price NUMERIC);
INSERT INTO movie VALUES (1, 'Casablanca', 'Michael Curtiz', 'USA', 0, 3);
INSERT INTO movie VALUES (2, 'Rashomon', 'Akira Kurosawa', 'Japan', 1, 2.5);
INSERT INTO movie VALUES (3, 'La Strada', 'Federico Fellini', 'Italy', 0, 2.5);
INSERT INTO movie VALUES (4, 'In the Mood for Love', 'Wong Kar-wai', 'Hong Kong', 0, 4);
CREATE TABLE Member (MemberID INTEGER PRIMARY KEY, Name TEXT, Phone DOUBLE, Renting BOOLEAN, MovieCode INTEGER);
INSERT INTO Member VALUES (0, 'Mary Chan', 91234567, 1, 2);
INSERT INTO Member VALUES (1, 'Peter Wong', 92345678, 0, 0);
INSERT INTO Member VALUES (2, 'Ann Lee', 0, 0, 0);
