-- Sample rows of the ES bank served by the stand-in (rank T1, branch Infantería).
INSERT INTO "0_Actualizado_Bco" VALUES (1, '2026-11-22 00:00:00');
INSERT INTO "1_Asig_ESPECIALIDAD" VALUES (1, 'Manual de infantería');
INSERT INTO "Bco_ESPECIALIDAD" VALUES
  (1, 1, 1, '¿Cuál es la unidad básica de la infantería?', 'La escuadra', 'El ejército', 'La división', 'El cuerpo', 'La brigada', 'A', 'P1', '', 0, 'ME-001', 'Manual de infantería', 'I', '1', '1', '', 1),
  (2, 1, 1, '¿Qué formación avanza en línea?', 'Columna', 'Línea', 'Cuña', 'Rombo', 'Fila', 'B', 'P2', '', 0, 'ME-001', 'Manual de infantería', 'I', '1', '2', '', 2),
  (3, 2, 1, '¿Qué se revisa antes de una marcha?', 'Nada', 'El equipo', 'La radio del vecino', 'El menú', 'El clima del año pasado', 'B', 'P1', '', 0, 'ME-001', 'Manual de infantería', 'I', '1', '3', '', 3);
INSERT INTO ME_001 VALUES
  (1, 'P1', 1, 'I', '1', '1', 'La escuadra es la unidad básica.', ''),
  (2, 'P2', 1, 'I', '1', '2', 'En línea los hombres avanzan uno junto a otro.', '');
