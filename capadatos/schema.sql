CREATE TABLE usuario (id INTEGER PRIMARY KEY, codigo TEXT UNIQUE);
CREATE TABLE seg_sesion (sesion TEXT, id_usuario_creo INTEGER, sistema TEXT);
CREATE TABLE equ_equipo (id INTEGER PRIMARY KEY, eid TEXT, nombre TEXT);
