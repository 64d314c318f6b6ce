;;;; ParserVRML: a small stand-in for the program's VRML writer, compiled by the build with
;;;; CLISP to render/ParserVRML.fas. It reads calc/out6.txt as the solver stand-in writes it
;;;; ("stations segments", then for each station one line a segment "xI yI xJ yJ z") and writes
;;;; a VRML97 scene of the deformed member:
;;;;   (vrml in-path out-path)            wireframe: IndexedLineSet
;;;;   (vrml-mfechada in-path out-path)   closed surface: IndexedFaceSet

(defun read-out6 (in-path)
  "Returns the number of stations, the number of segments and a vector of the points, two a
segment, station after station."
  (with-open-file (s in-path)
    (let* ((ns (read s))
           (nseg (read s))
           (pts (make-array (* ns nseg 2))))
      (dotimes (i (* ns nseg))
        (let ((xi (read s)) (yi (read s)) (xj (read s)) (yj (read s)) (z (read s)))
          (setf (aref pts (* 2 i)) (list xi yi z)
                (aref pts (1+ (* 2 i))) (list xj yj z))))
      (values ns nseg pts))))

(defun point-index (nseg station seg end)
  (+ (* 2 (+ (* station nseg) seg)) end))

(defun write-shape (out-path pts geometry color indices)
  (with-open-file (o out-path :direction :output :if-exists :supersede)
    (format o "#VRML V2.0 utf8~%")
    (format o "Background { skyColor [ 0 0 0 ] }~%")
    (format o "Shape {~%  appearance Appearance { material Material { diffuseColor ~A emissiveColor ~A } }~%" color color)
    (format o "  geometry ~A {~%    coord Coordinate { point [~%" geometry)
    (loop for p across pts
          do (format o "      ~F ~F ~F,~%" (first p) (second p) (third p)))
    (format o "    ] }~%    coordIndex [~%")
    (dolist (face indices)
      (format o "     ~{~D ~}-1,~%" face))
    (format o "    ]~%")
    (when (string= geometry "IndexedFaceSet")
      (format o "    solid FALSE~%"))
    (format o "  }~%}~%")))

(defun vrml (in-path out-path)
  "Wireframe: each segment at each station, and the lines joining its ends along the member."
  (multiple-value-bind (ns nseg pts) (read-out6 in-path)
    (let ((lines '()))
      (dotimes (st ns)
        (dotimes (g nseg)
          (push (list (point-index nseg st g 0) (point-index nseg st g 1)) lines)
          (when (< st (1- ns))
            (dotimes (e 2)
              (push (list (point-index nseg st g e) (point-index nseg (1+ st) g e)) lines)))))
      (write-shape out-path pts "IndexedLineSet" "1 0.84 0" (nreverse lines)))))

(defun vrml-mfechada (in-path out-path)
  "Closed surface: one quadrilateral a segment between two stations."
  (multiple-value-bind (ns nseg pts) (read-out6 in-path)
    (let ((faces '()))
      (dotimes (st (1- ns))
        (dotimes (g nseg)
          (push (list (point-index nseg st g 0) (point-index nseg st g 1)
                      (point-index nseg (1+ st) g 1) (point-index nseg (1+ st) g 0))
                faces)))
      (write-shape out-path pts "IndexedFaceSet" "1 0.84 0" (nreverse faces)))))
