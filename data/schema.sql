CREATE TABLE tblCountries (Country TEXT);
CREATE TABLE tblGenere (Genere TEXT);
CREATE TABLE tblfavorites (Favorites TEXT);
