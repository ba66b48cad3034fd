-- Tables of the retail database that dcSplioDataContext maps, in their plainest form.
CREATE TABLE FournMag (
  id INT NOT NULL PRIMARY KEY,
  type INT NOT NULL,
  raison_sociale VARCHAR(100) NOT NULL
);

CREATE TABLE Client (
  id INT NOT NULL PRIMARY KEY,
  tel_portable VARCHAR(30) NULL
);
