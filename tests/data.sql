INSERT INTO usuario VALUES (7, 'c7');
INSERT INTO equ_equipo VALUES (3, 'E3', 'Soporte');
