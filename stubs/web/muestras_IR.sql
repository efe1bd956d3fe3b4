-- Sample rows of the IR bank served by the stand-in (rank T1, exam type Asc).
INSERT INTO "0_Actualizado_Bco" VALUES (1, '2026-11-20 00:00:00', '2026-11-21 00:00:00');
INSERT INTO T_Examen_Datos VALUES (1, '2027-03-15 00:00:00', 1);
INSERT INTO xT_Cand_Exam_Asig (Candidato, T_Exam, Asig, Cant_preg, Coef, Detalle) VALUES
  ('T1', 'Asc', 'INGLÉS', 3, 3, 'Inglés'), ('T1', 'Asc', 'RRGG', 2, 2, 'Reglamentos generales'),
  ('T1', 'Asc', 'ESPECIALIDAD', 2, 5, 'Especialidad');
INSERT INTO "1_Asig_INGLÉS" VALUES (1, 'Book 1');
INSERT INTO "1_Asig_RRGG" VALUES (1, 'Reglamento de servicio');
INSERT INTO "Bco_INGLÉS" VALUES
  (1, 1, 1, 'Choose the correct form: She ___ to school every day.', 'go', 'goes', 'going', 'gone', 'went', 'B', 'Ella va a la escuela todos los días.', '', 0, 'RE-001', 'Book 1', 'I', '1', '1', '', 1),
  (2, 1, 1, 'What is the plural of "child"?', 'childs', 'childes', 'children', 'childrens', 'child', 'C', '¿Cuál es el plural de "child"?', '', 0, 'RE-001', 'Book 1', 'I', '1', '2', '', 2),
  (3, 1, 1, 'Which word is a verb?', 'quickly', 'table', 'blue', 'run', 'happy', 'D', '¿Qué palabra es un verbo?', '', 0, 'RE-001', 'Book 1', 'I', '1', '3', '', 3),
  (4, 2, 1, 'Choose the past of "write".', 'wrote', 'writed', 'written', 'writes', 'writing', 'A', 'El pasado de "write".', '', 0, 'RE-001', 'Book 1', 'II', '1', '1', '', 4);
INSERT INTO "Bco_RRGG" VALUES
  (1, 1, 1, '¿Quién firma la orden del día?', 'El jefe de la unidad', 'El cabo', 'El cocinero', 'El conductor', 'Nadie', 'A', 'P1', '', 0, 'RE-001', 'Reglamento de servicio', 'I', '1', '1', '', 1),
  (2, 1, 1, '¿Cada cuánto se pasa lista?', 'Nunca', 'Al inicio de cada jornada', 'Cada año', 'Cada mes', 'Cada semana', 'B', 'P2', '', 0, 'RE-001', 'Reglamento de servicio', 'I', '1', '2', '', 2),
  (3, 1, 1, '¿Qué se hace al relevar la guardia?', 'Se abandona el puesto', 'Se duerme', 'Se entregan consignas', 'Se canta', 'Se come', 'C', 'P3', '', 0, 'RE-001', 'Reglamento de servicio', 'II', '2', '1', '', 3);
INSERT INTO RE_001 VALUES
  (1, 'P1', 1, 'I', '1', '1', 'El jefe de la unidad firma la orden del día.', ''),
  (2, 'P2', 1, 'I', '1', '2', 'Se pasa lista al inicio de cada jornada.', ''),
  (3, 'P3', 1, 'II', '2', '1', 'Al relevar la guardia se entregan las consignas.', '');
INSERT INTO zAbreviaturas VALUES (1, 'Batallón', 'Btn', 'RE-001', ''), (2, 'Compañía', 'Cía', 'RE-001', '');
